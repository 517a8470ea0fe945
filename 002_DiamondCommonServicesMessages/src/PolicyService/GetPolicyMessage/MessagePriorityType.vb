' Policy message priority, serialized by data contract as the strings "0" to "2", each matching
' the member's value.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace PolicyService.GetPolicyMessage
    <[Serializable]()> _
     <DataContract(Name:="MessagePriorityType")> _
     Public Enum MessagePriorityType
        ''' <summary>
        ''' The Description attribute gives display text with a space.
        ''' </summary>
        <EnumMember(Value:="0")> _
        <Description("Not Assigned")> _
        NotAssigned = 0

        <EnumMember(Value:="1")> _
        Normal = 1

        <EnumMember(Value:="2")> _
        High = 2


    End Enum
End Namespace
