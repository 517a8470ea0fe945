' Represents a litigation budget task paired with a phase. The load override reads the phase id,
' the phase description and the task id from one row, so the row passed in must carry both the
' phase columns and the task column. The row constructors hand the row to GenericVersionObject,
' and the parameterless one leaves all three values at their defaults.
Namespace VersionData

	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLitigationBudgetTask
		Inherits GenericVersionObject

#Region "Data Members"
		<System.Runtime.Serialization.DataMember(Name:="ClaimLitigationBudgetPhaseId")> Private m_ClaimLitigationBudgetPhaseId As Integer
		''' <summary>
		''' Unlike its neighbours this field is Protected, so a derived class can read or write it
		''' without going through the property.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ClaimLitigationBudgetPhaseDescription")> Protected m_ClaimLitigationBudgetPhaseDescription As String
		<System.Runtime.Serialization.DataMember(Name:="ClaimLitigationBudgetTaskId")> Private m_ClaimLitigationBudgetTaskId As Integer
#End Region

		Public Sub New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			Me.ClaimLitigationBudgetPhaseId = CType(dr("claimlitigationbudgetphasetype_id"), Integer)
			' CType to String throws InvalidCastException when the description is DBNull, so a row
			' with no phase description cannot be loaded. ClaimForms instead reads FormNumber with
			' ToString, which yields an empty string.
			Me.ClaimLitigationBudgetPhaseDescription = CType(dr("claimlitigationbudgetphasetype_dscr"), String)
			Me.ClaimLitigationBudgetTaskId = CType(dr("claimlitigationbudgettasktype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimLitigationBudgetPhaseId() As Integer
			Get
				Return m_ClaimLitigationBudgetPhaseId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLitigationBudgetPhaseId = Value
			End Set
		End Property

		Public Property ClaimLitigationBudgetPhaseDescription() As String
			Get
				Return m_ClaimLitigationBudgetPhaseDescription
			End Get
			Set(ByVal Value As String)
				m_ClaimLitigationBudgetPhaseDescription = Value
			End Set
		End Property

		Public Property ClaimLitigationBudgetTaskId() As Integer
			Get
				Return m_ClaimLitigationBudgetTaskId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLitigationBudgetTaskId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
