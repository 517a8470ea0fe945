' Levels a milestone can attach to, from claim down to transaction.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Name:="MilestoneAttachLevelType")> _
    Public Enum MilestoneAttachLevelType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> <Description("Claim")> Claim = 1
        ''' <summary>
        ''' Neither this member nor those below have an initializer, so Claimant follows Claim = 1
        ''' as 2, then Feature is 3 and Transaction 4.
        ''' </summary>
        <EnumMember(Value:="2")> <Description("Claimant")> Claimant
        <EnumMember(Value:="3")> <Description("Feature")> Feature
        <EnumMember(Value:="4")> <Description("Transaction")> Transaction
    End Enum
End Namespace
