' Models a claim severity that points at a loss type and carries two flags: whether it is the
' default and whether it is reported to reinsurance. The load override reads four columns, and the
' row constructors forward to GenericVersionObject. ClaimLossTypeId holds the same
' claimlosstype_id column that ClaimLossType reads as its own key, which lets severities be
' matched to loss types.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMSEVERITY table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimSeverity
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimSeverityId")> Private m_ClaimSeverityId As Integer
		''' <summary>
		''' Read from claimlosstype_id, the same column ClaimLossType reads as its own id.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeId")> Private m_ClaimLossTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="IsDefault")> Private m_IsDefault As Boolean
		<System.Runtime.Serialization.DataMember(Name:="IsReportToReinsurance")> Private m_IsReportToReinsurance As Boolean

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
			Me.ClaimSeverityId = CType(dr("claimseverity_id"), Integer)
			Me.ClaimLossTypeId = CType(dr("claimlosstype_id"), Integer)
			' Convert.ToBoolean treats any non-zero number as True. Nothing in this class keeps
			' IsDefault unique among severities.
			Me.IsDefault = Convert.ToBoolean(dr("is_default"))
			Me.IsReportToReinsurance = Convert.ToBoolean(dr("is_report_to_reinsurance"))
		End Sub

#Region "Properties"

		Public Property ClaimSeverityId() As Integer
			Get
				Return m_ClaimSeverityId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimSeverityId = Value
			End Set
		End Property

		Public Property ClaimLossTypeId() As Integer
			Get
				Return m_ClaimLossTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLossTypeId = Value
			End Set
		End Property

		Public Property IsDefault() As Boolean
			Get
				Return m_IsDefault
			End Get
			Set(ByVal Value As Boolean)
				m_IsDefault = Value
			End Set
		End Property

		Public Property IsReportToReinsurance() As Boolean
			Get
				Return m_IsReportToReinsurance
			End Get
			Set(ByVal Value As Boolean)
				m_IsReportToReinsurance = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
