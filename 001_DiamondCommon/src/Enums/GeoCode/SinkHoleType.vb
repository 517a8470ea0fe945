' Records a geocode sinkhole answer; No comes before Yes, so 1 means No and 2 means Yes, not a
' boolean 0/1 mapping.
Namespace Enums.GeoCode
<Serializable()>
<Runtime.Serialization.DataContract(Name:="SinkHoleType")>
Public Enum SinkHoleType

    <Runtime.Serialization.EnumMember(Value:="0")>
    Unknown = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    No = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Yes = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    NotApplicable = 3

End Enum
End Namespace
