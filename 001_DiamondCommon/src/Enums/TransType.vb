' Transaction types with explicit values from -1 to 18, listed mostly alphabetically.
' System.ComponentModel supplies the Description attributes that give most members display text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TransType")> _
Public Enum TransType
    ''' <summary>
    ''' Illegal_Value at -1 and NotAssigned at 0 are separate values; a field left unset reads as
    ''' NotAssigned.
    ''' </summary>
    <EnumMember(Value:="-1")> Illegal_Value = -1
    ''' <summary>
    ''' Description text is read through DescriptionAttribute by reflection. Binder, NotAssigned,
    ''' Illegal_Value and AuditBilling carry none, so such a lookup finds no attribute for them.
    ''' </summary>
    <EnumMember(Value:="15"), [Description]("ABT Cancel-Rewrite")> Abt_CancelRewrite = 15
    <EnumMember(Value:="16"), [Description]("Automatic Manual Cancellation")> AutoManualCancel = 16
    <EnumMember(Value:="9")> Binder = 9
    <EnumMember(Value:="1"), [Description]("Cancellation")> Cancel = 1
    <EnumMember(Value:="7"), [Description]("Cancel-Rewrite")> CancelRewrite = 7
    <EnumMember(Value:="10"), [Description]("Deny Application")> Deny = 10
    <EnumMember(Value:="3"), [Description]("Endorsement")> Endt = 3
    <EnumMember(Value:="2"), [Description]("New Business")> NewPolicy = 2
    <EnumMember(Value:="11"), [Description]("Non-Renewal")> Nonrenew = 11
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="17"), [Description]("Premium Audit")> PremiumAudit = 17
    <EnumMember(Value:="12"), [Description]("Record Only")> RecordOnly = 12
    <EnumMember(Value:="5"), [Description]("Reinstatement")> Reinstate = 5
    <EnumMember(Value:="4"), [Description]("Renewal")> Renew = 4
    <EnumMember(Value:="13"), [Description]("Renewal Offer")> RenewalOffer = 13
    <EnumMember(Value:="8"), [Description]("Renewal Underwriting")> RenewalUnderwriting = 8
    <EnumMember(Value:="6"), [Description]("Rewrite Full")> Rewrite = 6
    <EnumMember(Value:="14"), [Description]("Rewrite ProRata")> Rewrite_ProRata = 14
    ''' <summary>
    ''' AuditBilling holds the highest value, 18, and is declared last, outside the alphabetical
    ''' order of the members above.
    ''' </summary>
    <EnumMember(Value:="18")> AuditBilling = 18
End Enum
End Namespace
