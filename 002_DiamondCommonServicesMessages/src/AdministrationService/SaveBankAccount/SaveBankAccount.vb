' Defines the messages for saving a bank account: RequestData carries one BankAccount inside
' Request, and ResponseData returns a BankAccount inside Response.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveBankAccount
    <DataContract(), KnownType(GetType(BankAccount))>
    Public Class RequestData : Inherits RequestDataBase

#Region " DataMembers "

        <DataMember(Name:="SaveBankAccount", EmitDefaultValue:=False)>
        Private m_BankAccount As BankAccount


#End Region

        ''' <summary>
        ''' Creates a new BankAccount on read when the field is Nothing. Assigning Nothing lasts
        ''' only until the next read, which replaces it with an empty account. The member is
        ''' serialized under the name SaveBankAccount.
        ''' </summary>
        Public Property SaveBankAccount() As BankAccount
            Get
                If m_BankAccount Is Nothing Then
                    m_BankAccount = New BankAccount
                End If
                Return m_BankAccount
            End Get
            Set(value As BankAccount)
                m_BankAccount = value
            End Set
        End Property

    End Class


    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

#Region " DataMembers "

        <DataMember(Name:="BankBillingRecords", EmitDefaultValue:=False)>
        Private m_BankBillingRecords As BankAccount


#End Region

        ''' <summary>
        ''' Unlike the request property, this one has no lazy creation, so it returns Nothing when
        ''' the field was never set or was omitted from the message.
        ''' </summary>
        Public Property BankBillingRecords() As BankAccount
            Get
                Return m_BankBillingRecords
            End Get
            Set(ByVal value As BankAccount)
                m_BankBillingRecords = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveBankAccount.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveBankAccount.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
