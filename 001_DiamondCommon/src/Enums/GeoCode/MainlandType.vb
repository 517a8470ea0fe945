' Records whether a geocoded location is on the mainland, with Unknown as the default 0 and
' NotApplicable kept apart from it at 3.
Namespace Enums.GeoCode
<Serializable()>
<Runtime.Serialization.DataContract(Name:="MainlandType")>
Public Enum MainlandType

    <Runtime.Serialization.EnumMember(Value:="0")>
    Unknown = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    NotOnMainland = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    OnMainland = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    NotApplicable = 3

End Enum
End Namespace
