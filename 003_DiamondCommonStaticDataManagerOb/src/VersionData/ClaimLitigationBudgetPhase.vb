' Holds the key of a litigation budget phase row. The row constructors defer to
' GenericVersionObject, and this class adds only that one id.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMLITIGATIONBUDGETPHASETYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLitigationBudgetPhase
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimLitigationBudgetPhaseId")> Private m_ClaimLitigationBudgetPhaseId As Integer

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
			' The column name has a "type" part that the property name lacks, so renaming the
			' property must leave this string unchanged. DBNull or a missing column throws.
			Me.ClaimLitigationBudgetPhaseId = CType(dr("claimlitigationbudgetphasetype_id"), Integer)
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

#End Region

	End Class
End Namespace
