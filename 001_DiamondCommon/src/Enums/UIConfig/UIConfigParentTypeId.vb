' Lists the kinds of parent object a UI configuration entry can belong to, each serialized as its
' own integer through its EnumMember value.
Namespace Enums.UIConfig

    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="UIConfigParentTypeId")>
    Public Enum UIConfigParentTypeId
        ''' <summary>
        ''' Unassigned is -1 and sits apart from NA at 0. A field that is never set defaults to 0
        ''' and reads as NA, so Unassigned appears only where code assigns it explicitly. A check
        ''' against Unassigned alone does not catch an unset field.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="-1")> Unassigned = -1
        <System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        <System.Runtime.Serialization.EnumMember(Value:="1")> Policy = 1
        <System.Runtime.Serialization.EnumMember(Value:="2")> Driver = 2
        <System.Runtime.Serialization.EnumMember(Value:="3")> Vehicle = 3
        <System.Runtime.Serialization.EnumMember(Value:="4")> Location = 4
        <System.Runtime.Serialization.EnumMember(Value:="5")> Applicant = 5
        ''' <summary>
        ''' The brackets escape the Visual Basic keyword Operator so it can serve as a member name;
        ''' its serialized value is still "6".
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="6")> [Operator] = 6
        <System.Runtime.Serialization.EnumMember(Value:="7")> RvWatercraft = 7
        <System.Runtime.Serialization.EnumMember(Value:="8")> Watercraft = 8
        <System.Runtime.Serialization.EnumMember(Value:="9")> VehicleCoverage = 9
        <System.Runtime.Serialization.EnumMember(Value:="10")> HomeBasedBusiness = 10
        <System.Runtime.Serialization.EnumMember(Value:="11")> InlandMarine = 11
        <System.Runtime.Serialization.EnumMember(Value:="12")> BarnAndBuilding = 12
        <System.Runtime.Serialization.EnumMember(Value:="13")> SectionCoverage = 13
        <System.Runtime.Serialization.EnumMember(Value:="14")> InlandMarineCoverage = 14
        <System.Runtime.Serialization.EnumMember(Value:="15")> PolicyNamedIndividuals = 15
        <System.Runtime.Serialization.EnumMember(Value:="16")> CoverageF = 16
        <System.Runtime.Serialization.EnumMember(Value:="17")> CoverageG = 17
        <System.Runtime.Serialization.EnumMember(Value:="18")> InlandMarineCoverageDetail = 18
        <System.Runtime.Serialization.EnumMember(Value:="19")> FarmMachineryOpenPerils = 19
        <System.Runtime.Serialization.EnumMember(Value:="20")> LossesAndViolations = 20
        <System.Runtime.Serialization.EnumMember(Value:="21")> GlClassificationAddEdit = 21
        <System.Runtime.Serialization.EnumMember(Value:="22")> FarmMachineryIrrigationEquipmentOpenPerils = 22
        <System.Runtime.Serialization.EnumMember(Value:="23")> Dwelling = 23
        ''' <summary>
        ''' Codes run without gaps from -1 to 24, so the next free code is 25.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="24")> Pilot = 24

    End Enum

End Namespace
