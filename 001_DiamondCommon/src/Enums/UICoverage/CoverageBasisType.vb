' Names per-unit bases for coverage, each serialized as its integer code.
Namespace Enums.UICoverage

    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="CoverageBasisType")>
    Public Enum CoverageBasisType
        <System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        ''' <summary>
        ''' Codes do not follow magnitude: Per100 is 1 and Per1000 is 2, while Per1 is 3.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1")> Per100 = 1
        <System.Runtime.Serialization.EnumMember(Value:="2")> Per1000 = 2
        <System.Runtime.Serialization.EnumMember(Value:="3")> Per1 = 3
    End Enum

End Namespace
