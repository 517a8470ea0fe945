Namespace Enums
''' <summary>
''' Used for the BoatCoverageType table. 'Values must correspond to the ID field of the BoatCoverageType table for the record to be found.
''' If a new value is added, go into Diamond/Lists/BoatCoverageType.lst and add a record with the same ID value.
''' </summary>
<Serializable(), Runtime.Serialization.DataContract(Name:="CoverageTypeId")>
    Public Enum WatercraftCoverageType
    ''' <summary>
    ''' Hidden from IntelliSense but still a valid value, and 0 is what an unset field holds.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> <Runtime.Serialization.EnumMember(Value:="0")> None  ' special value for dropdowns that allow no selection
    ''' <summary>
    ''' Declaration order makes the integers Full 1, HullOnly 2 and LiabilityOnly 3, while the
    ''' contract values are "5", "3" and "6".
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="5")> Full
    <Runtime.Serialization.EnumMember(Value:="3")> HullOnly
    <Runtime.Serialization.EnumMember(Value:="6")> LiabilityOnly
End Enum
End Namespace
