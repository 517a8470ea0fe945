' Carries a loss description type and the fault id it is tied to. The row constructors forward to
' GenericVersionObject, and the load override reads both Integer columns. Both are serialized
' under fixed DataMember names.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMLOSSDESCRIPTIONTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLossDescriptionType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimLossDescriptionTypeId")> Private m_ClaimLossDescriptionTypeId As Integer
		''' <summary>
		''' Filled from claimfault_id. Like the id, it is 0 after the parameterless constructor.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ClaimFaultId")> Private m_ClaimFaultId As Integer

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
			' Both columns must be present and non-null, since CType throws on DBNull.
			Me.ClaimLossDescriptionTypeId = CType(dr("claimlossdescriptiontype_id"), Integer)
			Me.ClaimFaultId = CType(dr("claimfault_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimLossDescriptionTypeId() As Integer
			Get
				Return m_ClaimLossDescriptionTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLossDescriptionTypeId = Value
			End Set
		End Property

		Public Property ClaimFaultId() As Integer
			Get
				Return m_ClaimFaultId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimFaultId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
