' Marks a form's edit mode, serialized as its number in text; None is 0, the value an unset field
' of this type holds.
Namespace Enums.Forms
<Serializable()>
<Runtime.Serialization.DataContract(Name:="FormEditMode")>
Public Enum FormEditMode

    <Runtime.Serialization.EnumMember(Value:="0")>
    None = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    Add = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Edit = 2

End Enum
End Namespace
