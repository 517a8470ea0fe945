' Codes how a coverage limit is given, with Unassigned at -1 as the explicit not-set marker. No
' member is 0, so a field left at its default holds an unnamed value that DataContractSerializer
' refuses to serialize.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(CoverageLimitType))>
    Public Enum CoverageLimitType

        <Runtime.Serialization.EnumMember(Value:="-1")>
        Unassigned = -1

        <Runtime.Serialization.EnumMember(Value:="1")>
        Manual_Included = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Manual_Increased = 2

        <Runtime.Serialization.EnumMember(Value:="4")>
        Manual_LimitAmount = 4

        ''' <summary>
        ''' This member is declared after 4 but numbered 3, and source order has no effect.
        ''' Enum.GetValues lists 1, 2, 3, 4 and then -1, because it sorts by the unsigned bit
        ''' pattern.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="3")>
        Manual_Total = 3

    End Enum

End Namespace
