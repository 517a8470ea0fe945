' Returns a success flag and an AccountBalance, registered as a known type. The balance is created
' by its field initializer and exposed only through a read-only property, so callers populate that
' instance.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization

Namespace BillingService.GetAccountBalance

    <DataContract()> _
    <KnownType(GetType(AccountBalance))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' Deserialization skips field initializers, so an omitted AccountBalance element leaves
        ''' this field Nothing.
        ''' </summary>
        <DataMember(Name:="AccountBalance", EmitDefaultValue:=False)> Private m_AccountBalance As AccountBalance = New AccountBalance()

#End Region

#Region " Properties "

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public ReadOnly Property AccountBalance As AccountBalance
            Get
                Return Me.m_AccountBalance
            End Get
        End Property

#End Region

    End Class
End Namespace
