' Defines the request and response for deleting a bank account by its Long ID, with a Boolean
' outcome in the response. Each DataMember sits on the private field, so the serializer reads and
' writes the fields directly and the property accessors take no part in serialization.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteBankAccount

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The wire name BankAccountID differs in case from the field name. Only this Name value
        ''' has to stay stable for existing clients.
        ''' </summary>
        <DataMember(Name:="BankAccountID", EmitDefaultValue:=False)> _
        Private m_BankAccountId As Long
        Public Property BankAccountID() As Long
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Long)
                m_BankAccountId = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The wire name here is OperationSuccessfully, while some other delete responses in this
        ''' namespace use OperationSuccessful. Code that reads this response must use this
        ''' contract's own member.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfully", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfully As Boolean
        Public Property OperationSuccessfully() As Boolean
            Get
                Return m_OperationSuccessfully
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessfully = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccount.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccount.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
