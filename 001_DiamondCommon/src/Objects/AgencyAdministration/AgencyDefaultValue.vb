Imports System.Runtime.Serialization

Namespace Objects.AgencyAdministration

    ''' <summary>
    ''' Every member uses EmitDefaultValue False, so False flags and zero IDs are not written. The
    ''' receiver still gets False or 0, because those are the field defaults when a member is
    ''' absent. For example, AgentCopy False with PolicyIssuanceActionID 0 sends neither member.
    ''' This also means a zero ID on the wire cannot be told apart from one that was never set. The
    ''' class has no string fields and no serialization hooks.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyDefaultValue
        Inherits InsObject


        ''' <summary>
        ''' AgentCopy, InsuredCopy and MemorandumCopy use the same column and data member names as
        ''' the flags in PrintLocation.
        ''' </summary>
        Public Property AgentCopy() As Boolean
            Get
                Return Me.m_AgentCopy
            End Get
            Set(value As Boolean)
                ' The setter goes through the base SetFieldValue, passing the backing field by
                ' reference, the property name as a string literal and True. Nothing ties that
                ' literal to the property name at compile time, so a rename must update it by
                ' hand.
                MyBase.SetFieldValue(Me.m_AgentCopy, value, "AgentCopy", True)

            End Set
        End Property
        ''' <summary>
        ''' DataField links the backing field to the agent_copy column. DataMember fixes the wire
        ''' name as AgentCopy, so renaming the private field changes neither the column nor the
        ''' contract.
        ''' </summary>
        <Attributes.DataField("agent_copy")>
        <DataMember(Name:="AgentCopy", EmitDefaultValue:=False)>
        Private m_AgentCopy As Boolean

        Public Property InsuredCopy() As Boolean
            Get
                Return Me.m_InsuredCopy
            End Get
            Set(value As Boolean)
                ' This setter uses the same SetFieldValue call shape as AgentCopy, with its own
                ' name literal.
                MyBase.SetFieldValue(Me.m_InsuredCopy, value, "InsuredCopy", True)

            End Set
        End Property
        <Attributes.DataField("insured_copy")>
        <DataMember(Name:="InsuredCopy", EmitDefaultValue:=False)>
        Private m_InsuredCopy As Boolean

        Public Property MemorandumCopy() As Boolean
            Get
                Return Me.m_MemorandumCopy
            End Get
            Set(value As Boolean)
                ' The name literal here is MemorandumCopy, matching the property and the
                ' DataMember name.
                MyBase.SetFieldValue(Me.m_MemorandumCopy, value, "MemorandumCopy", True)

            End Set
        End Property
        <Attributes.DataField("memorandum_copy")>
        <DataMember(Name:="MemorandumCopy", EmitDefaultValue:=False)>
        Private m_MemorandumCopy As Boolean


        ''' <summary>
        ''' This is the only Integer in the class that is not an ID. An action type of 0 is omitted
        ''' on the wire like the other defaults.
        ''' </summary>
        Public Property QuickLookupWebUIDefaultActionType() As Integer
            Get
                Return Me.m_QuickLookupWebUIDefaultActionType
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Me.m_QuickLookupWebUIDefaultActionType, value, "QuickLookupWebUIDefaultActionType", True)

            End Set
        End Property
        ''' <summary>
        ''' The column name spells quicklookup_webui as lowercase run-together words. The data
        ''' member keeps the property's casing instead, so the two names differ in form.
        ''' </summary>
        <Attributes.DataField("quicklookup_webui_default_action_type")>
        <DataMember(Name:="QuickLookupWebUIDefaultActionType", EmitDefaultValue:=False)>
        Private m_QuickLookupWebUIDefaultActionType As Integer

        Public Property DisplayAtIssueAgencyCopy() As Boolean
            Get
                Return Me.m_DisplayAtIssueAgencyCopy
            End Get
            Set(value As Boolean)
                ' The DisplayAtIssue flags use the same SetFieldValue call shape as the copy flags
                ' above.
                MyBase.SetFieldValue(Me.m_DisplayAtIssueAgencyCopy, value, "DisplayAtIssueAgencyCopy", True)
            End Set
        End Property
        <Attributes.DataField("display_at_issue_agency_copy")>
        <DataMember(Name:="DisplayAtIssueAgencyCopy", EmitDefaultValue:=False)>
        Private m_DisplayAtIssueAgencyCopy As Boolean

        Public Property DisplayAtIssueMemoCopy() As Boolean
            Get
                Return Me.m_DisplayAtIssueMemoCopy
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(Me.m_DisplayAtIssueMemoCopy, value, "DisplayAtIssueMemoCopy", True)
            End Set
        End Property
        <Attributes.DataField("display_at_issue_memo_copy")>
        <DataMember(Name:="DisplayAtIssueMemoCopy", EmitDefaultValue:=False)>
        Private m_DisplayAtIssueMemoCopy As Boolean


        Public Property PolicyIssuanceActionID() As Integer
            Get
                Return Me.m_PolicyIssuanceActionID
            End Get
            Set(value As Integer)
                ' The name literal passed here is PolicyIssuanceActionID, which also matches the
                ' DataMember name.
                MyBase.SetFieldValue(Me.m_PolicyIssuanceActionID, value, "PolicyIssuanceActionID", True)

            End Set
        End Property
        ''' <summary>
        ''' The column is policyissuanceaction_id, without an underscore between policy, issuance
        ''' and action. Any query or mapping must use that exact spelling.
        ''' </summary>
        <Attributes.DataField("policyissuanceaction_id")>
        <DataMember(Name:="PolicyIssuanceActionID", EmitDefaultValue:=False)>
        Private m_PolicyIssuanceActionID As Integer

        ''' <summary>
        ''' Uses the same billmethod_id column and BillMethodID member name as
        ''' BillMethods.BillMethodID.
        ''' </summary>
        Public Property BillMethodID() As Integer
            Get
                Return Me.m_BillMethodID
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Me.m_BillMethodID, value, "BillMethodID", True)

            End Set
        End Property
        ''' <summary>
        ''' DataField takes a second argument of True here. It does the same on printertype_id and
        ''' display_at_issue_confirmation. All the other fields in the class pass only the column
        ''' name.
        ''' </summary>
        <Attributes.DataField("billmethod_id", True)>
        <DataMember(Name:="BillMethodID", EmitDefaultValue:=False)>
        Private m_BillMethodID As Integer

        Public Property PrinterTypeID() As Integer
            Get
                Return Me.m_PrinterTypeID
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Me.m_PrinterTypeID, value, "PrinterTypeID", True)

            End Set
        End Property
        ''' <summary>
        ''' PrinterTypeID pairs the True DataField argument with the same EmitDefaultValue False
        ''' member as BillMethodID.
        ''' </summary>
        <Attributes.DataField("printertype_id", True)>
        <DataMember(Name:="PrinterTypeID", EmitDefaultValue:=False)>
        Private m_PrinterTypeID As Integer


        Public Property DisplayAtIssueConfirmation() As Boolean
            Get
                Return Me.m_DisplayAtIssueConfirmation
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(Me.m_DisplayAtIssueConfirmation, value, "DisplayAtIssueConfirmation", True)
            End Set
        End Property
        ''' <summary>
        ''' This is the only Boolean field whose DataField carries the extra True argument.
        ''' </summary>
        <Attributes.DataField("display_at_issue_confirmation", True)>
        <DataMember(Name:="DisplayAtIssueConfirmation", EmitDefaultValue:=False)>
        Private m_DisplayAtIssueConfirmation As Boolean

        Public Property BillingDetailActivitySortDescending() As Boolean
            Get
                Return Me.m_BillingDetailActivitySortDescending
            End Get
            Set(value As Boolean)
                ' Unlike every other setter in the class, this one assigns the backing field
                ' directly and never calls SetFieldValue. Whatever the base class does in that
                ' call therefore does not happen when this property changes.
                Me.m_BillingDetailActivitySortDescending = value
            End Set
        End Property
        ''' <summary>
        ''' The field is still mapped to a column and serialized like the others. Only its setter
        ''' skips SetFieldValue, so loading and serializing treat it the same as its neighbours.
        ''' </summary>
        <Attributes.DataField("billing_detail_activity_sort_descending")>
        <DataMember(Name:="BillingDetailActivitySortDescending", EmitDefaultValue:=False)>
        Private m_BillingDetailActivitySortDescending As Boolean

#Region " Copying, Cloning, Serialization, and Deserialization Methods "

#End Region

    End Class

End Namespace
