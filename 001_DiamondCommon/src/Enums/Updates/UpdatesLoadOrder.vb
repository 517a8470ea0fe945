' Load positions 0 to 2 for update data. Each serializes under data contracts as its numeric
' string.
Imports System.Runtime.Serialization

Namespace Enums.Updates

<Serializable()>
<DataContract(Name:="UpdatesLoadOrder")>
Public Enum UpdatesLoadOrder
    <EnumMember(Value:="0")> Updates = 0
    <EnumMember(Value:="1")> UpdatesLink
    <EnumMember(Value:="2")> MaxNum
End Enum

End Namespace
