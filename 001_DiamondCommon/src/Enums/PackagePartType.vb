' Lists the parts a package can be made of, with Description text for display. Implicit values 0
' to 9 match the EnumMember strings, and NotAssigned, at 0, is what an unset field holds.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PackagePartType")> Public Enum PackagePartType
        <Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Description("Not Assigned")> NotAssigned
        ''' <summary>
        ''' The brackets let the keyword Property serve as a member name; its contract form is still
        ''' "1".
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1"), System.ComponentModel.Description("Property")> [Property]
        <Runtime.Serialization.EnumMember(Value:="2"), System.ComponentModel.Description("General Liability")> GeneralLiability
        <Runtime.Serialization.EnumMember(Value:="3"), System.ComponentModel.Description("Inland Marine")> InlandMarine
        <Runtime.Serialization.EnumMember(Value:="4"), System.ComponentModel.Description("Crime")> Crime
        <Runtime.Serialization.EnumMember(Value:="5"), System.ComponentModel.Description("Garage")> Garage
        <Runtime.Serialization.EnumMember(Value:="6"), System.ComponentModel.Description("Commercial Package")> CommercialPackage
        <Runtime.Serialization.EnumMember(Value:="7"), System.ComponentModel.Description("Personal Package")> PersonalPackage
        <Runtime.Serialization.EnumMember(Value:="8"), System.ComponentModel.Description("Auto")> Auto
        <Runtime.Serialization.EnumMember(Value:="9"), System.ComponentModel.Description("Home")> Home
    End Enum

End Namespace
