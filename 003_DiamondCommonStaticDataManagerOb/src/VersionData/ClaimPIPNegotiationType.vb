' Represents a PIP negotiation type with a demand-type flag. The row constructors forward to
' GenericVersionObject, and the load override reads the id and the flag. The flag reads the same
' is_demand_type column name as in ClaimNegotiationLitigationType.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMPIPNEGOTIATIONTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimPIPNegotiationType
		Inherits GenericVersionObject


#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimPIPNegotiationTypeId")> Private m_ClaimPIPNegotiationTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="IsDemandType")> Private m_IsDemandType As Boolean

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
			Me.ClaimPIPNegotiationTypeId = CType(dr("claimpipnegotiationtype_id"), Integer)
			' Convert.ToBoolean maps a non-zero numeric column to True and parses "True" or
			' "False" strings. It throws on DBNull or on a string such as "1".
			Me.IsDemandType = Convert.ToBoolean(dr("is_demand_type"))
		End Sub

#Region "Properties"

		Public Property ClaimPIPNegotiationTypeId() As Integer
			Get
				Return m_ClaimPIPNegotiationTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimPIPNegotiationTypeId = Value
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

#End Region

	End Class
End Namespace
