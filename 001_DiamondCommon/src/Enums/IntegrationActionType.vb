Namespace Enums

    ''' <summary>
    ''' The enum is backed by Byte, so values are limited to 0 to 255, and CInt only widens them for
    ''' the EnumMember text. NA is 0, which is what an unset field holds.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(IntegrationActionType))>
    Public Enum IntegrationActionType As Byte

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.NA))>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.URLOnly))>
        URLOnly = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.OpenPolicy))>
        OpenPolicy = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.NewQuote))>
        NewQuote = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.AgentInformation))>
        AgentInformation = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.ESignForQuote))>
        ESignForQuote = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(IntegrationActionType.TemporaryUserPassword))>
        TemporaryUserPassword = 6

    End Enum

End Namespace
