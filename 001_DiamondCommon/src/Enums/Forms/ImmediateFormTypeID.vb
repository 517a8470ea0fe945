' Classifies immediate forms into seven kinds numbered 0 to 6; each serializes as its number in
' text, so renumbering a member changes the data written for it.
Namespace Enums.Forms
<Serializable()>
<Runtime.Serialization.DataContract(Name:="ImmediateFormTypeID")>
Public Enum ImmediateFormTypeID

    ''' <summary>
    ''' TriggeredForm takes 0, so it is also what an unset field of this type holds.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")>
    TriggeredForm = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    Quote = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Application = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    Questionnaire = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    Signature = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    ManualForm = 5

    <Runtime.Serialization.EnumMember(Value:="6")>
    TriggerFormSeparateXML = 6

End Enum
End Namespace
