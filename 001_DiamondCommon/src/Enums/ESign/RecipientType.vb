Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' Values are explicit and not in signing order: Agent is 2, between the two policy holders at 1
''' and 3.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="RecipientType")> _
Public Enum RecipientType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Policy Holder 1
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> PolicyHolder1 = 1
    ''' <summary>
    ''' Agent
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Agent = 2
    ''' <summary>
    ''' Policy Holder 2
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> PolicyHolder2 = 3
    ''' <summary>
    ''' Special Payor
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> SpecialPayor = 4
    ''' <summary>
    ''' Additional Interest
    ''' </summary>
    <EnumMemberAttribute(Value:="5")> AdditionalInterest = 5
End Enum
End Namespace
