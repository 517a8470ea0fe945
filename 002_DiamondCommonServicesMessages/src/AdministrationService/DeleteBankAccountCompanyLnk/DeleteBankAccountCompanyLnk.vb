' Describes the message for removing the pairing of a bank account with a CompanyStateLobId entry,
' keyed by both IDs, and the response flag that reports the outcome. The service receives Request,
' whose body is RequestData, and replies with Response, which wraps ResponseData.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteBankAccountCompanyLnk

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Both IDs travel together. Default values are suppressed, so an unset ID of 0 is simply
        ''' missing from the message and the service sees 0 either way.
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
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Long
        Public Property CompanyStateLobId() As Long
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Long)
                m_CompanyStateLobId = value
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
        ''' This response names its flag OperationSuccessfull. That exact string is the contract, so
        ''' changing it to match other responses would break every client that reads it.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfull", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfull As Boolean
        Public Property OperationSuccessfull() As Boolean
            Get
                Return m_OperationSuccessfull
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessfull = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccountCompanyLnk.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccountCompanyLnk.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
