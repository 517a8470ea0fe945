' Lists vehicle-symbol coverage codes with no explicit numeric values, so each member takes its
' position: NA is 0, Comprehensive 1, and so on through Liability_Rapa_CA at 34. The EnumMember
' strings from NA through Liability_Rapa_CA spell those same numbers, and data contract
' serialization writes and reads those strings. Base coverages and their suffixed variants, such
' as _Rapa_GA and _Rapa_CA, are separate codes, not combinations.
Namespace Enums

    ' Moved from SharedCodeUserControls/ICoveredItemDetail to remove dependency on Diamond.Common.Shared
    <Serializable(), Runtime.Serialization.DataContract(Name:="VehicleSymbolCoverageType")>
    Public Enum VehicleSymbolCoverageType
        ''' <summary>
        ''' NA comes first, so it is the zero value that a new or default VehicleSymbolCoverageType
        ''' holds.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")> NA
        <Runtime.Serialization.EnumMember(Value:="1")> Comprehensive
        <Runtime.Serialization.EnumMember(Value:="2")> Collision
        <Runtime.Serialization.EnumMember(Value:="3")> Liability
        ''' <summary>
        ''' PIP_MedPay is code 4, distinct from MedPay at 14 and PIP at 15, so comparing against
        ''' either of those never matches it.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="4")> PIP_MedPay           ' do not confuse with LimitsVehicleEndorsement.PIPType. This is unique to vehicle symbols
        <Runtime.Serialization.EnumMember(Value:="5")> Legacy_Comp_Coll_Combined
        <Runtime.Serialization.EnumMember(Value:="6")> Cost_New
        <Runtime.Serialization.EnumMember(Value:="7")> CustomRatingSymbol
        <Runtime.Serialization.EnumMember(Value:="8")> BI
        <Runtime.Serialization.EnumMember(Value:="9")> PD
        <Runtime.Serialization.EnumMember(Value:="10")> PI
        <Runtime.Serialization.EnumMember(Value:="11")> REIPD
        <Runtime.Serialization.EnumMember(Value:="12")> Comprehensive_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="13")> Collision_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="14")> MedPay
        <Runtime.Serialization.EnumMember(Value:="15")> PIP
        <Runtime.Serialization.EnumMember(Value:="16")> Liability_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="17")> BI_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="18")> PD_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="19")> MedPay_Rapa_GA
        <Runtime.Serialization.EnumMember(Value:="20")> PIP_Rapa_GA
        ''' <summary>
        ''' The MC_Rating_Code members occupy 21 to 23. Each is a single consecutive code even
        ''' though its name lists several coverages, because the enum has no Flags attribute and the
        ''' values cannot be combined bitwise.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="21")> MC_Rating_Code_TYPE_BI_PD_MEDPAY_PIP_COMP_COLL
        <Runtime.Serialization.EnumMember(Value:="22")> MC_Rating_Code_MSRP_COMP_COLL
        <Runtime.Serialization.EnumMember(Value:="23")> MC_Rating_Code_CC_BI_PD_MEDPAY_PIP_COLL
        <Runtime.Serialization.EnumMember(Value:="24")> UMBI
        <Runtime.Serialization.EnumMember(Value:="25")> UIMBI
        <Runtime.Serialization.EnumMember(Value:="26")> UMPD
        <Runtime.Serialization.EnumMember(Value:="27")> UIMPD
        <Runtime.Serialization.EnumMember(Value:="28")> ComprehensiveNonGlass
        ''' <summary>
        ''' The _Rapa_CA members take 29 to 34 in a different order from the _Rapa_GA members at 12,
        ''' 13 and 16 to 20. For example, BI goes from 17 to 29 but Comprehensive goes from 12 to
        ''' 33, so no fixed offset maps one group onto the other.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="29")> BI_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="30")> PD_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="31")> MedPay_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="32")> Collision_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="33")> Comprehensive_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="34")> Liability_Rapa_CA
        <Runtime.Serialization.EnumMember(Value:="38")> OtherThanCollision
    End Enum

End Namespace
