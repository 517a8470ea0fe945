' Messages for loading one claim care provider. The request gives its id as a Long, and the
' response returns a CareProvider object.
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadCareProvider
    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, so an unset id reaches the service as 0.
        ''' </summary>
        <DataMember(Name:="ClaimCareProviderId", EmitDefaultValue:=False)>
        Private m_ClaimCareProviderId As Long

        Public Property ClaimCareProviderId() As Long
            Get
                Return m_ClaimCareProviderId
            End Get
            Set(ByVal Value As Long)
                m_ClaimCareProviderId = Value
            End Set
        End Property
    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The field starts as a new CareProvider, so reading ClaimCareProvider on a locally built
        ''' response gives an object rather than Nothing. Setting it to Nothing drops the element
        ''' from the message.
        ''' </summary>
        <DataMember(Name:="ClaimCareProvider", EmitDefaultValue:=False)>
        Private m_ClaimCareProvider As CareProvider = New CareProvider()
        Public Property ClaimCareProvider() As CareProvider
            Get
                Return m_ClaimCareProvider
            End Get
            Set(ByVal Value As CareProvider)
                m_ClaimCareProvider = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadCareProvider.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCareProvider.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
