' Declares the CountForms messages. The request identifies a claim, claimant and feature by three
' integers, and the response returns one integer, FormCount. The Request and Response classes bind
' these payloads to RequestBase and ResponseBase as WCF message contracts, whose wrapper names
' must match on both ends.
Namespace ClaimsService

Namespace CountForms

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Each key member here omits itself from the message when it is 0. A caller that never
        ''' sets ClaimantNum or FeatureNum therefore sends neither, and the service reads both as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A count of zero is not emitted. The client still gets FormCount = 0 because an absent
        ''' Integer member deserializes to its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FormCount", EmitDefaultValue:=False)>
        Private m_FormCount As Integer

        Public Property FormCount() As Integer
            Get
                Return m_FormCount
            End Get
            Set(ByVal value As Integer)
                m_FormCount = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="CountForms.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="CountForms.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
