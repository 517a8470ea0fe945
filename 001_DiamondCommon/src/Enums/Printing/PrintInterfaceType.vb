' How output is handed to a print interface: by directory, stored procedure, Distiller, API call,
' web service or print service URL.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintInterfaceType")>
    Public Enum PrintInterfaceType

        ''' <summary>
        ''' Unassigned is 0, so an interface type that was never set reads as Unassigned instead of
        ''' an undeclared value.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        Unassigned = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Directory = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        StoredProc = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Distiller = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        APICall = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        WebService = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        PrintServiceURL = 6
    End Enum
End Namespace
