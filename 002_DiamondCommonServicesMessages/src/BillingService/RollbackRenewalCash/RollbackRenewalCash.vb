' Defines the RollbackRenewalCash messages: a request holding one policy id and a response holding
' a success flag, each wrapped in a message contract named for the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.RollbackRenewalCash

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when it is 0, since EmitDefaultValue is False. The receiver
        ''' then keeps the default of 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only a True result produces an element on the wire. False is the default and is not
        ''' written.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="RollbackRenewalCash.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="RollbackRenewalCash.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
