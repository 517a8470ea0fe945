Namespace Enums

    ''' <summary>
    ''' Values rise by one from none = 0 to quintenary = 5, so the number gives the rank. none is
    ''' also what an unset field holds.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(CoverageGroupingID))>
    Public Enum CoverageGroupingID

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.none))>
        none = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.primary))>
        primary = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.secondary))>
        secondary = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.tertiary))>
        tertiary = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.quarternary))>
        quarternary = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(CoverageGroupingID.quintenary))>
        quintenary = 5

    End Enum

End Namespace
