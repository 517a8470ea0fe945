Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' The type is byte-backed. Members after NA take 1 to 3 by position, so inserting one would shift
''' the rest away from their wire strings.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ReportType")> _
Public Enum ReportType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Vehicle Liability
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> VehicleLiability
    ''' <summary>
    ''' SR2 226
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> SR2226
    ''' <summary>
    ''' IVANS ALIR
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> IvansAlir
End Enum
End Namespace
