' Declares the AddCoverageIssues messages. A caller fills RequestData with a claim control id, a
' claimant number and a feature number, wraps it in Request, and gets back Response around a
' ResponseData that adds no members of its own. Any outcome therefore travels only in what the
' shared base types carry.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.AddCoverageIssues

    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "

        ''' <summary>
        ''' Each of these integer keys is dropped from the message when it is 0. A receiver cannot
        ''' tell an explicit 0 from an unset value, because both arrive as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer


#End Region
#Region " Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(Value As Integer)
                m_FeatureNum = Value
            End Set
        End Property
#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase


    End Class
    <MessageContract(WrapperName:="AddCoverageIssues.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddCoverageIssues.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
