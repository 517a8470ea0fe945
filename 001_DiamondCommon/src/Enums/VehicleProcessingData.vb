' Declares twelve positional codes, Motor at 0 through LocationInsightAddressScore at 11, with
' each EnumMember string repeating the position as text. No member has an explicit value, so
' inserting one anywhere but the end renumbers every member after it while their strings stay
' fixed.
Namespace Enums

    <Serializable(), Runtime.Serialization.DataContract(Name:="VehicleProcessingData")>
    Public Enum VehicleProcessingData
        <Runtime.Serialization.EnumMember(Value:="0")> Motor
        <Runtime.Serialization.EnumMember(Value:="1")> AdditionalInterest
        <Runtime.Serialization.EnumMember(Value:="2")> DriverExclusion
        <Runtime.Serialization.EnumMember(Value:="3")> PolicyUnderwriting
        <Runtime.Serialization.EnumMember(Value:="4")> ScheduledItems
        <Runtime.Serialization.EnumMember(Value:="5")> Modifier
        <Runtime.Serialization.EnumMember(Value:="6")> NonOwned
        <Runtime.Serialization.EnumMember(Value:="7")> Symbol
        <Runtime.Serialization.EnumMember(Value:="8")> Garage
        <Runtime.Serialization.EnumMember(Value:="9")> RatingData
        <Runtime.Serialization.EnumMember(Value:="10")> CreditData
        <Runtime.Serialization.EnumMember(Value:="11")> LocationInsightAddressScore
    End Enum

End Namespace
