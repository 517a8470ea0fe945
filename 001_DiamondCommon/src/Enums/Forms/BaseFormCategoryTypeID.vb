' Names the form categories, marked for both runtime and data-contract serialization, with each
' member written as its numeric value in text.
Namespace Enums.Forms
<Serializable()>
<Runtime.Serialization.DataContract(Name:="BaseFormCategoryTypeID")>
Public Enum BaseFormCategoryTypeID

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    DeclarationsPage = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    IDCard = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    ClaimsAssignmentSummary = 3

End Enum
End Namespace
