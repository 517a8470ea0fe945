' Messages for a print request and its reply. The request identifies a policy, a policy image
' number and a claim control record, and the response returns only a success flag. RequestData and
' ResponseData hold the payload, and Request and Response wrap them through the generic message
' bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.PrintManualForm

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' Each of the three ids is left out of the message when it is 0, so the service cannot
        ''' tell an unset id from one explicitly set to 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' False is not written, so a response that omits the flag reads as False on arrival.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="PrintManualForm.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="PrintManualForm.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
