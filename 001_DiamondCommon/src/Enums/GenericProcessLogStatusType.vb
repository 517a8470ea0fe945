Namespace Enums

    ''' <summary>
    ''' Undetermined is 0, so a status field that was never set reads as Undetermined rather than
    ''' Running.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(GenericProcessLogStatusType))>
    Public Enum GenericProcessLogStatusType

        <Runtime.Serialization.EnumMember(Value:=CInt(GenericProcessLogStatusType.Undetermined))>
        Undetermined = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(GenericProcessLogStatusType.Running))>
        Running = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(GenericProcessLogStatusType.Completed))>
        Completed = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(GenericProcessLogStatusType.Failed))>
        Failed = 3

    End Enum

End Namespace
