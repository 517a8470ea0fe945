' Workflow type entry that adds an id, a workflow group, a packed status color, a claim-closure
' deletion flag, default escalation days and a priority flag to the description base. The load
' hook fills all six from required columns. The read-only ARGB property rebuilds a Color from
' StatusColor on every read, so it follows whatever integer was loaded or set last.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="WorkFlowTypeId")> Private m_WorkFlowTypeId As Int32

    <DataMember(Name:="WorkflowGroup")> Private m_WorkflowGroup As Diamond.Common.Enums.Workflow.WorkflowGroup

    <DataMember(Name:="StatusColor")> Private m_StatusColor As Int32

    ''' <summary>
    ''' JsonIgnore needed or angular gets circular reference for some reason.  This, in turn generates an unmanaged exception.
    ''' </summary>
    <DataMember(Name:="ARGB")> <JsonIgnore> Private m_ARGB As Color

		<DataMember(Name:="DeleteWithClaimClosure")> Private m_DeleteWithClaimClosure As Boolean

		<DataMember(Name:="DefaultEscalationDateDays")> Private m_DefaultEscalationDateDays As Integer
		Public Property DefaultEscalationDateDays() As Integer
			Get
				Return m_DefaultEscalationDateDays
			End Get
			Set(value As Integer)
				m_DefaultEscalationDateDays = value
			End Set
		End Property

		<DataMember(Name:="IsPriority")> Private m_IsPriority As Boolean
		Public Property IsPriority() As Boolean
			Get
				Return m_IsPriority
			End Get
			Set(value As Boolean)
				m_IsPriority = value
			End Set
		End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "Properties"

    Public Property WorkFlowTypeId() As Int32
      Get
        Return m_WorkFlowTypeId
      End Get
      Set(ByVal value As Int32)
        m_WorkFlowTypeId = value
      End Set
    End Property

    Public Property WorkflowGroup() As Diamond.Common.Enums.Workflow.WorkflowGroup
      Get
        Return m_WorkflowGroup
      End Get
      Set(value As Diamond.Common.Enums.Workflow.WorkflowGroup)
        m_WorkflowGroup = value
      End Set
    End Property

    Public Property StatusColor() As Int32
      Get
        Return m_StatusColor
      End Get
      Set(value As Int32)
        m_StatusColor = value
      End Set
    End Property

    <JsonIgnore()> _
    Public ReadOnly Property ARGB() As Color
      Get
        ' Zero means no color: the implicit return variable is left unset, so the getter returns
        ' an empty Color, and a packed value of 0 (transparent black) can never come back. Any
        ' other value is split by Color.FromArgb; for example, -65536 gives alpha 255, red 255,
        ' green 0 and blue 0.
        If (m_StatusColor <> 0) Then
          ARGB = Color.FromArgb(m_StatusColor)
        End If
      End Get
    End Property

		Public Property DeleteWithClaimClosure() As Boolean
			Get
				Return m_DeleteWithClaimClosure
			End Get
			Set(Value As Boolean)
				m_DeleteWithClaimClosure = Value
			End Set
		End Property

#End Region

#Region "DataBase Functions"

		Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

			WorkFlowTypeId = CInt(dr("workflowtype_id"))

			' CType onto the enum accepts any integer, including values that match no
			' WorkflowGroup member.
			Me.WorkflowGroup = CType(CInt(dr("workflowgroup_id")), Diamond.Common.Enums.Workflow.WorkflowGroup)

			StatusColor = CInt(dr("status_color"))

			' CBool gives True for any non-zero number and throws on DBNull. The same holds for
			' the is_priority flag below.
			DeleteWithClaimClosure = CBool(dr("delete_with_claim_closure"))

			DefaultEscalationDateDays = CInt(dr("default_escalation_date_days"))
			IsPriority = CBool(dr("is_priority"))
		End Sub

#End Region

  End Class

End Namespace
