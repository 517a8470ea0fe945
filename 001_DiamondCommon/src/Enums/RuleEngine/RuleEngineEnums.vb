Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.RuleEngine

    <Serializable()> _
     <DataContract(Name:="ClientRulesStatus")> _
    Public Enum ClientRulesStatus
        ''' <summary>
        ''' NA (0) is the default, so a record never marked reads as neither Unprocessed nor
        ''' Processed.
        ''' </summary>
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Unprocessed = 1
        <EnumMember(Value:="2")> Processed = 2
    End Enum

    ''' <remarks>
    ''' REMEMBER THIS
    ''' 1. DO NOT CHANGE the names or assignments on these values. As the actual values are used in the client condition xmls (Rulebase documents), as well as imbedded in SQL scripts
    ''' 2. If you change the names of the key PropertyID, ClassID, or ClassName attributes in the node, DO NOT CHANGE the values for the REAL Node, ONLY for the condition node
    '''    Example, if the Producer node value is "c_Producer", but I'm creating a condition against the Company node, I MUST use "c_Producer"  and NOT "c_Agency" when I look
    '''             for or save the condition value in the Xml.  Otherwise, the app will crash because we will break the key:entry pair already associated with this condition type.
    ''' </remarks>
    <Serializable()> _
     <DataContract(Name:="ConditionTypes")> _
    Public Enum ConditionTypes
        ''' <summary>
        ''' Numbering starts at 1, so an unset ConditionTypes holds 0, which is not a member.
        ''' </summary>
        <EnumMember(Value:="1")> Agency = 1
        <EnumMember(Value:="2")> TransactionType = 2
        <EnumMember(Value:="3")> Producer = 3
        <EnumMember(Value:="4")> User = 4
        <EnumMember(Value:="5")> UserGroup = 5
        <EnumMember(Value:="6")> PolicyStatus = 6
        <EnumMember(Value:="7")> QuoteType = 7
        <EnumMember(Value:="8")> UserCategory = 8
        <EnumMember(Value:="9")> WorkflowQueue = 9
        <EnumMember(Value:="10")> Company = 10
        <EnumMember(Value:="11")> State = 11
        <EnumMember(Value:="12")> LOB = 12
        <EnumMember(Value:="13")> HasCoverage = 13
        <EnumMember(Value:="14")> IsNewForm = 14
    End Enum

    ''' <summary>
    ''' New Enum For adding support to Overiding rules.
    ''' </summary>
    ''' <remarks>
    ''' We might implement the assignments to these enums which are between 0 and 3 but since they values are persisted in the DB we need to create them as default numbers. Also the conversion from integer to OverrideActionType will work better if numbers are incremented and start with 0.
    ''' </remarks>
    <Serializable()> _
     <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/RuleEngine")> _
    Public Enum OverrideActionType As Byte
        ''' <summary>
        ''' Values come from declaration order, 0 through 4, and fit a Byte; a member inserted
        ''' before View would shift the numbers that are stored. With no Name given, the contract
        ''' name is the type name in the namespace set above.
        ''' </summary>
        <EnumMember(Value:="0")> _
        NA
        <EnumMember(Value:="1")> _
        Add
        <EnumMember(Value:="2")> _
        Edit
        <EnumMember(Value:="3")> _
        Delete
        <EnumMember(Value:="4")> _
        View
    End Enum

    <Serializable()> _
     <DataContract(Name:="PolicyTriggers")> _
    Public Enum PolicyTriggers
        ''' <summary>
        ''' Values start at 1, so a default PolicyTriggers is not a member.
        ''' </summary>
        <EnumMember(Value:="1")> Rating = 1
        <EnumMember(Value:="2")> Promoting = 2
        <EnumMember(Value:="3")> Issuing = 3
        <EnumMember(Value:="4")> Submitting = 4
        <EnumMember(Value:="5")> PromoteApplication = 5
        <EnumMember(Value:="6")> Saving = 6
        <EnumMember(Value:="7")> SubmittingClaim = 7
        <EnumMember(Value:="8")> EditingClaim = 8
        <EnumMember(Value:="9")> SubmittingFeature = 9
        <EnumMember(Value:="10")> EditingFeature = 10
        <EnumMember(Value:="11")> SubmittingTransaction = 11
        <EnumMember(Value:="12")> EditingTransaction = 12
        <EnumMember(Value:="13")> SubmittingClaimant = 13
        <EnumMember(Value:="14")> EditingClaimant = 14
        <EnumMember(Value:="15")> Defaulting = 15


        ''' <summary>
        ''' Values 16 to 62 are not members; an integer in that range cast to PolicyTriggers is
        ''' undefined.
        ''' </summary>
        <EnumMember(Value:="63")> PreProcessRenewals = 63
        <EnumMember(Value:="64")> PostRate = 64

        ''' <summary>
        ''' Values jump from 64 to 129, then to 136 and 139; numbers in between, such as 130 or 137,
        ''' are not members.
        ''' </summary>
        <EnumMember(Value:="129")> Rule = 129
        <EnumMember(Value:="136")> Custom_PolicyRule = 136
        <EnumMember(Value:="139")> PostPromote = 139

    End Enum


End Namespace
