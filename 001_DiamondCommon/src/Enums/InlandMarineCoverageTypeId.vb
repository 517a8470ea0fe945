Namespace Enums

    ''' <summary>
    ''' None = 0 is the unset value. Members run from 0 through 6 without gaps, so a valid value
    ''' satisfies 0 &lt;= value &lt;= 6, where 6 is Exhibit.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InlandMarineCoverageTypeId))>
    Public Enum InlandMarineCoverageTypeId

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.None))>
        None = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.Min))>
        Min = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.Other))>
        Other = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.GeneralFloater))>
        GeneralFloater = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.Farm))>
        Farm = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.PersonalArticles))>
        PersonalArticles = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(InlandMarineCoverageTypeId.Exhibit))>
        Exhibit = 6

    End Enum

End Namespace
