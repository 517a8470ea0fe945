Imports System.Runtime.Serialization

Namespace Enums.Eft
''' <summary>
''' Financial Account Usage Type
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="AccountUsageType")> _
Public Enum AccountUsageType As Integer
    ''' <summary>
    ''' None
    ''' </summary>
    <EnumMember(Value:="0")> [None] = 0

    ''' <summary>
    ''' Agency
    ''' </summary>
    <EnumMember(Value:="1")> Agency = 1

    ''' <summary>
    ''' Agency Commissions
    ''' </summary>
    <EnumMember(Value:="2")> AgencyCommissions = 2

    ''' <summary>
    ''' Policy
    ''' </summary>
    <EnumMember(Value:="3")> Policy = 3

    ''' <summary>
    ''' E-Check
    ''' </summary>
    <EnumMember(Value:="4")> ECheck = 4

    ''' <summary>
    ''' Claims
    ''' </summary>
    <EnumMember(Value:="5")> Claims = 5

End Enum
End Namespace
