' Output destinations for a printed item. There is no 0 member, so a default field holds an
' undeclared value.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="OutputType")>
    Public Enum OutputType

        <Runtime.Serialization.EnumMember(Value:="1")>
        Print = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Email = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Elios = 3

        ''' <summary>
        ''' PrintAndEmail is its own value 4; Print Or Email gives 3, which is Elios, so these
        ''' values are never OR-combined.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="4")>
        PrintAndEmail = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        Suppressed = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        AgencyPrinted = 6
    End Enum
End Namespace
