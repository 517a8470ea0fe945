Namespace Enums

    ''' <summary>
    ''' No member is 0, so an unset field holds a value that is not a member and cannot serialize.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(ImagingAction))>
    Public Enum ImagingAction

        <Runtime.Serialization.EnumMember(Value:=CInt(ImagingAction.Search))>
        Search = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(ImagingAction.Import))>
        Import = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(ImagingAction.PrintBC))>
        PrintBC = 3

    End Enum

End Namespace
