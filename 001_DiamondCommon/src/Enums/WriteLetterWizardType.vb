Namespace Enums

    ' Moved from SharedCodeUserControls/WriteLetterWizard to remove dependency on Diamond.Common.Shared
    <Serializable(), Runtime.Serialization.DataContract(Name:="WriteLetterWizardType")>
    Public Enum WriteLetterWizardType
        ''' <summary>
        ''' Document is 0, the default for an unset value.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")> Document
        <Runtime.Serialization.EnumMember(Value:="1")> Template
    End Enum

End Namespace
