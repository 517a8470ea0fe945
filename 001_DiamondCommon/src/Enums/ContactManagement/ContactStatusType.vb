' Contact status types, each serialized as its own number. Unassigned (0) is hidden from browsing.
Imports System.Runtime.Serialization
Imports System.ComponentModel


Namespace Enums.ContactManagement
''' <summary>
''' Contact Management Prospect
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ContactStatusType")> _
Public Enum ContactStatusType As Integer

    <EnumMember(Value:="0")> <Browsable(False)> Unassigned = 0

    <EnumMember(Value:="1")> Client = 1

    <EnumMember(Value:="2")> Prospect = 2

    <EnumMember(Value:="3")> Unacceptable = 3

    ''' <summary>
    ''' The value 4 is skipped, so ProspectWithQuotes is 5 and casting 4 gives no named member.
    ''' </summary>
    <EnumMember(Value:="5")> ProspectWithQuotes = 5

End Enum
End Namespace
