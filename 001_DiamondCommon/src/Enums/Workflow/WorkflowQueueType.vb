' Kinds of work queue, numbered 1 to 7 and attributed for XML, SOAP and data-contract
' serialization.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
    ''' <remarks>Should match tblWork_Queue.intDiamondWorkflowQueueType_Id</remarks>
    <Serializable()> _
    <XmlType(Namespace:="http://www.ralrolor.com/common/enums/workflow")> _
    <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/workflow")> _
    <SoapType(Namespace:="http://www.ralrolor.com/common/enums/workflow")> _
    <DataContract(Name:="WorkflowQueueType")> _
    Public Enum WorkflowQueueType
        ''' <summary>
        ''' Numbering starts at 1, so a WorkflowQueueType variable that was never assigned holds 0,
        ''' which is not a named member.
        ''' </summary>
        <EnumMember(Value:="1")> General = 1
        <EnumMember(Value:="2")> Renewal = 2
        <EnumMember(Value:="3")> AgencyBookTransfer = 3
        <EnumMember(Value:="4")> Help = 4
        <EnumMember(Value:="5")> Finalize = 5
        <EnumMember(Value:="6")> ComparativeRating = 6
        ''' <summary>
        ''' The only member with a Description, giving the hyphenated label "Pre-Process Renewal".
        ''' </summary>
        <EnumMember(Value:="7")> <Description("Pre-Process Renewal")> PreProcessRenewal = 7
    End Enum
End Namespace
