' The direction in which a claim financial amount is adjusted. Each member serializes as its own
' number.
Imports System.Runtime.Serialization


Namespace Enums.Claims
<Serializable()> _
<DataContract(Name:="enFinancialsAdjustment")> _
Public Enum enFinancialsAdjustment As Integer
    <EnumMember(Value:="1")> Decrease = 1
    <EnumMember(Value:="2")> Increase = 2
    ''' <summary>
    ''' NoAffect is listed last, but its value 0 makes it the default of an unset field.
    ''' </summary>
    <EnumMember(Value:="0")> NoAffect = 0
End Enum
End Namespace
