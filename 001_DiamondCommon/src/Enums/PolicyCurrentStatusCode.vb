' Gives a policy's current status, from active and future through cancelled, expired and archived
' quote. Implicit values 0 to 9 match the EnumMember strings, and each Description repeats its
' member name unchanged.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PolicyCurrentStatusCode")> Public Enum PolicyCurrentStatusCode
        ''' <summary>
        ''' Browsable(False) hides NotAssigned from property grids and designers. It still exists as
        ''' 0, the default value, and serializes as "0".
        ''' </summary>
        <System.ComponentModel.Browsable(False), Runtime.Serialization.EnumMember(Value:="0")> NotAssigned
        <Runtime.Serialization.EnumMember(Value:="1"), System.ComponentModel.Description("Active")> Active
        <Runtime.Serialization.EnumMember(Value:="2"), System.ComponentModel.Description("Future")> Future
        <Runtime.Serialization.EnumMember(Value:="3"), System.ComponentModel.Description("Cancelled")> Cancelled
        <Runtime.Serialization.EnumMember(Value:="4"), System.ComponentModel.Description("Pending")> Pending
        <Runtime.Serialization.EnumMember(Value:="5"), System.ComponentModel.Description("Denied")> Denied
        <Runtime.Serialization.EnumMember(Value:="6"), System.ComponentModel.Description("NonRenewed")> NonRenewed
        <Runtime.Serialization.EnumMember(Value:="7"), System.ComponentModel.Description("Expired")> Expired
        <Runtime.Serialization.EnumMember(Value:="8"), System.ComponentModel.Description("RecordOnly")> RecordOnly
        <Runtime.Serialization.EnumMember(Value:="9"), System.ComponentModel.Description("ArchivedQuote")> ArchivedQuote
    End Enum

End Namespace
