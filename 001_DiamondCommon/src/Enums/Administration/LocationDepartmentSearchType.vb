' Declares search-type codes where Unassigned is explicitly -1 and the rest follow by position,
' from None at 0 through ClaimNumber at 4. The default zero value is None, not Unassigned.
Namespace Enums.Administration
<Serializable(), Runtime.Serialization.DataContract(Name:="LocationDepartmentSearchType")>
Public Enum LocationDepartmentSearchType
    <Runtime.Serialization.EnumMember(Value:="-1")> Unassigned = -1
    <Runtime.Serialization.EnumMember(Value:="0")> None
    <Runtime.Serialization.EnumMember(Value:="1")> PolicyId
    <Runtime.Serialization.EnumMember(Value:="2")> PolicyNumber
    <Runtime.Serialization.EnumMember(Value:="3")> ClaimControlId
    <Runtime.Serialization.EnumMember(Value:="4")> ClaimNumber
End Enum
End Namespace
