' Workflow groups for policy, claim, diary and client, with NotAssigned at 0, attributed for XML,
' SOAP and data-contract serialization.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


Namespace Enums.Workflow
    ''' <remarks>Should Match intDiamondWorkflowGroup (tblSys_Work_Group)</remarks>
    <Serializable()> _
    <XmlType(Namespace:="http://www.ralrolor.com/common/enums/workflow")> _
    <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/workflow")>
    <SoapType(Namespace:="http://www.ralrolor.com/common/enums/workflow")>
    <DataContract(Name:="WorkflowGroup")>
    Public Enum WorkflowGroup
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> Policy = 1
        <EnumMember(Value:="2")> Claim = 2
        <EnumMember(Value:="3")> Diary = 3
        ''' <summary>
        ''' DiaryClaim is declared before DiaryPolicy, but both values are explicit, so line order
        ''' has no effect: DiaryPolicy is 4 and DiaryClaim 5.
        ''' </summary>
        <EnumMember(Value:="5")> DiaryClaim = 5
        <EnumMember(Value:="4")> DiaryPolicy = 4
        <EnumMember(Value:="6")> Client = 6
    End Enum
End Namespace
