Namespace Enums

    ''' <summary>
    ''' The enum is backed by Byte, so values are limited to 0 to 255; each EnumMember text is the
    ''' member's number. NA is 0, which is what an unset field holds.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(IntegrationActionType))>
    Public Enum IntegrationActionType As Byte

        <Runtime.Serialization.EnumMember(Value:="0")>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        URLOnly = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        OpenPolicy = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        NewQuote = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        AgentInformation = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        ESignForQuote = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        TemporaryUserPassword = 6

    End Enum

End Namespace
