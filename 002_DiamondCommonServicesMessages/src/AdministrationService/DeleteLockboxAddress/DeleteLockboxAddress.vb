' Defines the message for deleting a lockbox address, keyed by its own Long ID and a bank account
' ID, with a Boolean outcome in the response. The service reads both IDs from the RequestData
' inside Request and answers with OperationSuccessfully in the ResponseData inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteLockboxAddress
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' IDs of 0 are not emitted. A caller who sets only LockBoxAddressID sends one member, and
        ''' the service sees BankAccountId as 0.
        ''' </summary>
        <DataMember(Name:="LockBoxAddressID", EmitDefaultValue:=False)> _
        Private m_LockBoxAddressID As Long

        Public Property LockBoxAddressID() As Long
            Get
                Return m_LockBoxAddressID
            End Get
            Set(ByVal Value As Long)
                m_LockBoxAddressID = Value
            End Set
        End Property

        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
            Private m_BankAccountId As Long

        Public Property BankAccountId() As Long
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal Value As Long)
                m_BankAccountId = Value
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
        ''' The flag is written only when it is True. When it is absent, it deserializes to False,
        ''' the same as an explicit failure.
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

    <MessageContract(WrapperName:="DeleteLockboxAddress.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteLockboxAddress.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
