' Represents a negotiation or litigation type together with three Boolean rules: whether it
' requires grant authority, whether it is a demand type and whether it is limited to one per
' feature. The row constructors forward to GenericVersionObject, and the load override reads the
' id and the three flags. The flags go through Convert.ToBoolean, and one of them is omitted from
' serialized output when False.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMNEGOTIATIONLITIGATIONTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimNegotiationLitigationType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimNegotiationLitigationTypeId")> Private m_ClaimNegotiationLitigationTypeId As Integer
		''' <summary>
		''' EmitDefaultValue False leaves this member out of the serialized data whenever it is
		''' False. A reader that finds it absent keeps the default False, so the value still
		''' round-trips.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="RequiresGrantAuthority", EmitDefaultValue:=False)> Private m_RequiresGrantAuthority As Boolean
		<System.Runtime.Serialization.DataMember(Name:="IsDemandType")> Private m_IsDemandType As Boolean
		<System.Runtime.Serialization.DataMember(Name:="OnePerFeature")> Private m_OnePerFeature As Boolean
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
			Me.ClaimNegotiationLitigationTypeId = CType(dr("claimnegotiationlitigationtype_id"), Integer)
			' Convert.ToBoolean maps any non-zero number to True. A DBNull flag throws
			' InvalidCastException instead of reading as False.
			Me.RequiresGrantAuthority = Convert.ToBoolean(dr("requires_grant_authority"))
			Me.IsDemandType = Convert.ToBoolean(dr("is_demand_type"))
			Me.OnePerFeature = Convert.ToBoolean(dr("one_per_feature"))
		End Sub

#Region "Properties"

		Public Property ClaimNegotiationLitigationTypeId() As Integer
			Get
				Return m_ClaimNegotiationLitigationTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimNegotiationLitigationTypeId = Value
			End Set
		End Property

		Public Property RequiresGrantAuthority() As Boolean
			Get
				Return m_RequiresGrantAuthority
			End Get
			Set(ByVal Value As Boolean)
				m_RequiresGrantAuthority = Value
			End Set
		End Property

		Public Property IsDemandType() As Boolean
			Get
				Return m_IsDemandType
			End Get
			Set(ByVal Value As Boolean)
				m_IsDemandType = Value
			End Set
		End Property

		Public Property OnePerFeature() As Boolean
			Get
				Return m_OnePerFeature
			End Get
			Set(ByVal Value As Boolean)
				m_OnePerFeature = Value
			End Set
		End Property



#End Region

	End Class

End Namespace
