' Tax code lookup filters valued 0 to 4.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxCodeLookupFilterType")> _
Public Enum TaxCodeLookupFilterType
    ''' <summary>
    ''' EditorBrowsable Never hides None from IntelliSense in other projects. It stays a valid
    ''' value, is the default of an unset field and serializes as "0".
    ''' </summary>
    <EnumMember(Value:="0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> None = 0
    <EnumMember(Value:="1")> CityName = 1
    <EnumMember(Value:="2")> CityType = 2
    <EnumMember(Value:="3")> County = 3
    <EnumMember(Value:="4")> FireDistrict = 4
End Enum
End Namespace
