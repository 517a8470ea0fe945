' Declares two positional codes, MaxNum at 0 and Acreage at 1, each serialized as its number in
' text.
Namespace Enums.Acreage
<Serializable(), Runtime.Serialization.DataContract(Name:="AcreageLoadOrder")>
Public Enum AcreageLoadOrder
    <Runtime.Serialization.EnumMember(Value:="0")> MaxNum
    <Runtime.Serialization.EnumMember(Value:="1")> Acreage
End Enum
End Namespace
