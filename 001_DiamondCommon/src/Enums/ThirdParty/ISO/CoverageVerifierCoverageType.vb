' Names the shape of a coverage's limit or deductible, numbered 0 to 4, with EnumMember text
' matching each number.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    <Serializable()>
    <DataContract(Name:="CoverageVerifierCoverageType")>
    Public Enum CoverageVerifierCoverageType

        ''' <summary>
        ''' NA is 0, the default of any unassigned field of this type.
        ''' </summary>
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Deductible = 1
        <EnumMember(Value:="2")> SplitSingle = 2
        <EnumMember(Value:="3")> SplitMultiple = 3
        <EnumMember(Value:="4")> CombinedSingle = 4

    End Enum

End Namespace
