' Represents one completion record of a workflow milestone: who completed it and under which rule,
' and, if it was reopened, when and by whom. Column mappings come from the DataField attributes,
' and the table and loader come from the class attributes. Two read-only string properties turn
' the completion and reopen timestamps into display text, returning an empty string for an empty
' date. The id properties create an IdValue on first read, while the other setters go through
' SetFieldValue.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow
''' <summary>
''' No constructor is declared, so the implicit parameterless one is used. There are no
''' serialization hooks, so string members left as Nothing are simply omitted from the output.
''' </summary>
<Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "MilestoneHistory")> _
<DataTable("Connection_Company", "MilestoneHistory", "", New String() {""})> _
    Public Class MilestoneHistory
        Inherits InsTableObject

#Region "Fields"

        <DataField("milestonehistory_id")> _
        <DataMember(Name:="MilestoneHistoryId", EmitDefaultValue:=False)> _
        Protected m_MilestoneHistoryId As IdValue

        ''' <summary>
        ''' This field is sent under the data member name written in the attribute, not the field
        ''' name. Any client reading the contract depends on that exact spelling.
        ''' </summary>
        <DataField("workflow_id")> _
        <DataMember(Name:="WorkkflowId", EmitDefaultValue:=False)> _
        Protected m_WorkflowId As IdValue

        <DataField("completion_date", True)> _
        <DataMember(Name:="CompletionDate", EmitDefaultValue:=False)> _
        Protected m_CompletionDate As InsDateTime

        ''' <summary>
        ''' This field has a DataMember but no DataField, so it is not mapped to a column. The
        ''' CompletionDateString property below computes its text from m_CompletionDate and does not
        ''' read this field.
        ''' </summary>
        <DataMember(Name:="CompletionDateString", EmitDefaultValue:=False)> _
        Protected m_CompletionDateString As String

        <DataField("completed_by_users_id", True)> _
        <DataMember(Name:="CompletedByUserId", EmitDefaultValue:=False)> _
        Protected m_CompletedByUserId As Integer

        <DataField("completion_rules_id", True)> _
        <DataMember(Name:="CompletionRuleId", EmitDefaultValue:=False)> _
        Protected m_CompletionRuleId As Integer

        <DataField("reopen_date", True)> _
        <DataMember(Name:="ReopenDate", EmitDefaultValue:=False)> _
        Protected m_ReopenDate As InsDateTime

        <DataMember(Name:="ReopenDateString", EmitDefaultValue:=False)> _
        Protected m_ReopenDateString As String

        <DataField("reopened_by_users_id", True)> _
        <DataMember(Name:="ReopenedByUserId", EmitDefaultValue:=False)> _
        Protected m_ReopenedByUserId As Integer

        <DataField("ruletypedscr", True)> _
        <DataMember(Name:="RuleTypeDscr", EmitDefaultValue:=False)> _
        Protected m_RuleTypeDscr As String

        <DataField("completedbyuserdscr", True)> _
        <DataMember(Name:="CompletedByUserDscr", EmitDefaultValue:=False)> _
        Protected m_CompletedByUserDscr As String

        <DataField("reopenedbyuserdscr", True)> _
        <DataMember(Name:="ReopenedByUserDscr", EmitDefaultValue:=False)> _
        Protected m_ReopenedByUserDscr As String
#End Region


#Region "Properties"
        ''' <summary>
        ''' The getter never returns Nothing: an unset or cleared id is replaced by a new IdValue on
        ''' first read, so callers can use the result without a null check. The setter assigns
        ''' directly and skips SetFieldValue, unlike the plain fields.
        ''' </summary>
        Public Property MilestoneHistoryId() As IdValue
            Get
                If (m_MilestoneHistoryId Is Nothing) Then
                    m_MilestoneHistoryId = New IdValue()
                End If
                Return m_MilestoneHistoryId
            End Get
            Set(ByVal value As IdValue)
                m_MilestoneHistoryId = value
            End Set
        End Property
        Public Property WorkflowId() As IdValue
            Get
                If m_WorkflowId Is Nothing Then
                    m_WorkflowId = New IdValue()
                End If
                Return m_WorkflowId
            End Get
            Set(ByVal value As IdValue)
                m_WorkflowId = value
            End Set
        End Property

        Public Property CompletionDate() As InsDateTime
            Get
                Return m_CompletionDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_CompletionDate, Value, "CompletionDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns an empty string when the completion date equals InsDateTime.Empty(). Otherwise
        ''' it applies a pattern using hh and tt, a 12-hour clock with an AM/PM marker, so a time of
        ''' 14:05 appears as 02:05 PM after the month/day/year part.
        ''' </summary>
        Public ReadOnly Property CompletionDateString() As String
            Get
                If m_CompletionDate = InsDateTime.Empty() Then Return String.Empty
                Return m_CompletionDate.ToString("MM/dd/yyyy hh:mm tt")
            End Get
        End Property

        Public Property CompletedByUserId() As Integer
            Get
                Return m_CompletedByUserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompletedByUserId, value, "CompletedByUserId", True)
            End Set
        End Property

        Public Property CompletionRuleId() As Integer
            Get
                Return m_CompletionRuleId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompletionRuleId, Value, "CompletionRuleId", True)
            End Set
        End Property

        Public Property ReopenDate() As InsDateTime
            Get
                Return m_ReopenDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ReopenDate, Value, "ReopenDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Applies the same rule as CompletionDateString to the reopen timestamp. An empty date
        ''' gives an empty string, so a formatted default date is never shown.
        ''' </summary>
        Public ReadOnly Property ReopenDateString() As String
            Get
                If m_ReopenDate = InsDateTime.Empty() Then Return String.Empty
                Return m_ReopenDate.ToString("MM/dd/yyyy hh:mm tt")
            End Get
        End Property

        Public Property ReopenedByUserId() As Integer
            Get
                Return m_ReopenedByUserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReopenedByUserId, value, "ReopenedByUserId", True)
            End Set
        End Property

        Public Property RuleTypeDscr() As String
            Get
                Return m_RuleTypeDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RuleTypeDscr, value, "RuleTypeDscr", True)
            End Set
        End Property

        Public Property CompletedByUserDscr() As String
            Get
                Return m_CompletedByUserDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompletedByUserDscr, value, "CompletedByUserDscr", True)
            End Set
        End Property

        Public Property ReopenedByUserDscr() As String
            Get
                Return m_ReopenedByUserDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ReopenedByUserDscr, value, "ReopenedByUserDscr", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
