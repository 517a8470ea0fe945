' Defines coverage type codes, each serialized through EnumMember as its integer.
Namespace Enums.UICoverage
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="CoverageType")>
    Public Enum CoverageType
        <System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        ''' <summary>
        ''' Only NA and 7 to 10 are defined. Codes 1 to 6 match no member, so they cannot be
        ''' deserialized into this enum.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="7")> BiBroadForm = 7
        <System.Runtime.Serialization.EnumMember(Value:="8")> BiBroadFormTotallyDependent = 8
        <System.Runtime.Serialization.EnumMember(Value:="9")> BiLimitedForm = 9
        <System.Runtime.Serialization.EnumMember(Value:="10")> BiLimitedFormTotallyDependent = 10
    End Enum
End Namespace
