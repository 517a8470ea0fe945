' Declares result codes 0 to 5 by position, with OK at 0, which also makes OK the default value.
' Error is written in brackets because Error is a Visual Basic keyword.
Namespace Enums

    ' Moved from SharedCodeUserControls/WriteLetterWizard to remove dependency on Diamond.Common.Shared
    <Serializable(), Runtime.Serialization.DataContract(Name:="WriteLetterWizardResult")>
    Public Enum WriteLetterWizardResult
        <Runtime.Serialization.EnumMember(Value:="0")> OK
        <Runtime.Serialization.EnumMember(Value:="1")> FileExists
        <Runtime.Serialization.EnumMember(Value:="2")> Cancel
        <Runtime.Serialization.EnumMember(Value:="3")> [Error]
        <Runtime.Serialization.EnumMember(Value:="4")> InvalidName
        <Runtime.Serialization.EnumMember(Value:="5")> BadSave
    End Enum

End Namespace
