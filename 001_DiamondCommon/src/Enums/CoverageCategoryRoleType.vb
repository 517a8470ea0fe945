' Marks a coverage category as belonging to the property section (1) or the liability section (2),
' with NA at 0.
Imports System.Runtime.Serialization
Namespace Enums
<Serializable> _
<DataContract(Name:="CoverageCategoryRoleType")> _
Public Enum CoverageCategoryRoleType
    <EnumMember(Value:="0")> _
    NA = 0

    <EnumMember(Value:="1")> _
    SectionProperty = 1

    <EnumMember(Value:="2")> _
    SectionLiability = 2
End Enum
End Namespace
