' Represents a summary-judgment motion type row. The row constructors forward to
' GenericVersionObject, and the load override fills only the type id, serialized as
' ClaimMotionSummaryJudgmentTypeId.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMMOTIONSUMMARYJUDGMENTTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimMotionSummaryJudgmentType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimMotionSummaryJudgmentTypeId")> Private m_ClaimMotionSummaryJudgmentTypeId As Integer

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
			' A missing column throws ArgumentException and DBNull throws InvalidCastException.
			Me.ClaimMotionSummaryJudgmentTypeId = CType(dr("claimmotionsummaryjudgmenttype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimMotionSummaryJudgmentTypeId() As Integer
			Get
				Return m_ClaimMotionSummaryJudgmentTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimMotionSummaryJudgmentTypeId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
