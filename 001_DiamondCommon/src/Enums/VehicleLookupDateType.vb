' Vehicle lookup date sources with NA at 0 as the unset value; each member's Description attribute
' gives display text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="VehicleLookupDateType")>
Public Enum VehicleLookupDateType As Int16
    <EnumMember(Value:="0")><Description("Not Assigned")> NA = 0
    <EnumMember(Value:="1")><Description("Policy Effective Date")> PolicyEffectiveDate = 1
    <EnumMember(Value:="2")><Description("Vehicle Added Date")> VehicleAddedDate = 2
End Enum
End Namespace
