' Defines the WCF messages for loading a single bank account for editing. The request carries one
' BankAccount, and the response returns one BankAccount. Request and Response wrap them under the
' "LoadEditBankAccount" wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadEditBankAccount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

        <DataMember(Name:="BankAccount", EmitDefaultValue:=False)>
        Private m_BankAccount As BankAccount
        ''' <summary>
        ''' The property is named LoadEditBankAccount, but it travels as "BankAccount". Its getter
        ''' creates an empty BankAccount on first read, so callers and receivers never see Nothing
        ''' through it.
        ''' </summary>
        Public Property LoadEditBankAccount() As BankAccount
            Get
                If m_BankAccount Is Nothing Then
                    m_BankAccount = New BankAccount
                End If
                Return m_BankAccount
            End Get

            Set(ByVal value As BankAccount)
                m_BankAccount = value
            End Set
        End Property
    End Class


    <DataContract()>
    <KnownType(GetType(BankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The New initializer only applies to responses built locally. A received response where
        ''' the account was sent as Nothing reads Nothing, since deserialization skips initializers.
        ''' </summary>
        <DataMember(Name:="EditBankAccunt", EmitDefaultValue:=False)>
        Private m_EditBankAccunt As New BankAccount
        Public Property EditBankAccunt() As BankAccount
            Get
                Return m_EditBankAccunt
            End Get

            Set(ByVal value As BankAccount)
                m_EditBankAccunt = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadEditBankAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEditBankAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
