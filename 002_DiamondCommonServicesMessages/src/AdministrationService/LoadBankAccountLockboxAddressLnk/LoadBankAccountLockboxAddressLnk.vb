' Request and response pair for loading the lockbox address links of one bank account, chosen by
' BankAccountID. The response returns the links as a collection of BankAccount.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadBankAccountLockboxAddressLnk

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' BankAccountID is Long here but Integer in LoadBankAccountCompanyLnkUse. A value of 0 is
        ''' omitted from the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="BankAccountID", EmitDefaultValue:=False)>
        Private m_BankAccountID As Long
        Public Property BankAccountID() As Long
            Get
                Return m_BankAccountID
            End Get
            Set(ByVal value As Long)
                m_BankAccountID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadBankAccountLockboxAddressLnk.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(BankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Empty when the response is built in code. With no lazy check, a received response that
        ''' lacked this member returns Nothing.
        ''' </summary>
        <DataMember(Name:="BankAccountLockboxAddressLnk", EmitDefaultValue:=False)>
        Private m_BankAccountLockboxAddressLnk As New InsCollection(Of BankAccount)
        Public Property BankAccountLockboxAddressLnk() As InsCollection(Of BankAccount)
            Get
                Return m_BankAccountLockboxAddressLnk
            End Get
            Set(ByVal value As InsCollection(Of BankAccount))
                m_BankAccountLockboxAddressLnk = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadBankAccountLockboxAddressLnk.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
