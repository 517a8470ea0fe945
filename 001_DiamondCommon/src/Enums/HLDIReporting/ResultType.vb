' Reports the outcome of HLDI reporting as a byte: NA by default, then completed, skipped or
' failed, each serialized by number.
Imports System.Runtime.Serialization

Namespace Enums.HLDIReporting

    ''' <summary>
    ''' The type of result.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ResultType")>
    Public Enum ResultType As Byte

        <EnumMember(Value:="0")>
        NA = 0

        <EnumMember(Value:="1")>
        Completed = 1

        <EnumMember(Value:="2")>
        Skipped = 2

        <EnumMember(Value:="3")>
        Failed = 3

    End Enum

End Namespace
