' Classifies which losses an assignment handles: CAT only (1), non-CAT only (2), both (3) or N/A
' (0).
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    ''' <summary>
    ''' No Name is given, so the contract name defaults to the enum name. Members are declared out
    ''' of numeric order, but serialization uses each EnumMember value, not the member's position.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Enum ClaimAssignmentCatastropheType
        <ComponentModel.Description("Handles Both CAT and NON-CAT Losses")>
        <EnumMember(Value:="3")> HandlesBothCATandNonCATLosses = 3
        <ComponentModel.Description("Handles CAT Losses")>
        <EnumMember(Value:="1")> HandlesCATLosses = 1
        <ComponentModel.Description("Handles NON-CAT Losses")>
        <EnumMember(Value:="2")> HandlesNonCATLosses = 2
        <ComponentModel.Description("N/A")>
        <EnumMember(Value:="0")> NA = 0
    End Enum

End Namespace
