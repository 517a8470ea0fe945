' Defines the messages for TransferPolicyToClient: the request carries a policy id, a client id
' and an external customer account number, and the response declares no fields of its own. Request
' and Response bind these types to the shared generic bases under the TransferPolicyToClient
' wrapper names.
Imports System.Runtime.Serialization

Namespace PolicyService.TransferPolicyToClient

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        ''' <summary>
        ''' No serialization callbacks normalize this string, so an empty string is still written
        ''' and only Nothing is omitted; a value absent on the wire arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)>
        Private m_ExternalCustomerAccountNumber As String

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property

        Public Property ExternalCustomerAccountNumber As String
            Get
                Return m_ExternalCustomerAccountNumber
            End Get
            Set(value As String)
                m_ExternalCustomerAccountNumber = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="TransferPolicyToClient.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="TransferPolicyToClient.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
