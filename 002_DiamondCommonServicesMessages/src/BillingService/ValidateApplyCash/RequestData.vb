' Request payload that carries one ApplyCash object for validation, created lazily the first time
' the property is read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.ValidateApplyCash
    <DataContract(), KnownType(GetType(Global.Diamond.Common.Objects.Billing.ApplyCash))>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ApplyCash", EmitDefaultValue:=False)> Private m_ApplyCash As Global.Diamond.Common.Objects.Billing.ApplyCash
        Public Property ApplyCash As Global.Diamond.Common.Objects.Billing.ApplyCash
            Get
                ' The getter never returns Nothing, but the serializer reads the field, so an
                ' ApplyCash that was never read or set is left out of the message.
                If Me.m_ApplyCash Is Nothing Then Me.m_ApplyCash = New Global.Diamond.Common.Objects.Billing.ApplyCash
                Return Me.m_ApplyCash
            End Get

            Set(ByVal value As Global.Diamond.Common.Objects.Billing.ApplyCash)
                Me.m_ApplyCash = Value
            End Set
        End Property
    End Class
End Namespace
