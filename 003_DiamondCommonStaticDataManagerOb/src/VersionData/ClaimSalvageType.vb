' Represents a salvage type and its damage description. The row constructors forward to
' GenericVersionObject, and the load override fills the Integer id and the description string.
' Each is exposed through a plain property.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMSALVAGETYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimSalvageType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimSalvageTypeId")> Private m_ClaimSalvageTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="DamageDscr")> Private m_DamageDscr As String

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
			Me.ClaimSalvageTypeId = CType(dr("claimsalvagetype_id"), Integer)
			' CType to String throws InvalidCastException on DBNull, so a salvage row without
			' damage_dscr cannot be loaded. Use ToString instead if an empty string is acceptable.
			Me.DamageDscr = CType(dr("damage_dscr"), String)
		End Sub

#Region "Properties"

		Public Property ClaimSalvageTypeId() As Integer
			Get
				Return m_ClaimSalvageTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimSalvageTypeId = Value
			End Set
		End Property

		Public Property DamageDscr() As String
			Get
				Return m_DamageDscr
			End Get
			Set(ByVal Value As String)
				m_DamageDscr = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
