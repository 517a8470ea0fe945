' Carries a summary row of a claim repair shop for display: id, active flag, display name, city
' and state. It is a data contract only; the class has no DataTable or DataField attributes, so
' nothing here maps it to columns. Serialization callbacks handle the three text fields as a
' group. Before writing, blank values are nulled so they are omitted; after writing, and after
' reading, any Nothing becomes String.Empty. The net effect is that outside a serialization pass
' the getters return "" rather than Nothing for missing text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' Administration.ClaimRepairShopList
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	Public Class ClaimRepairShopList
		Inherits InsObject

#Region " Private Variables "

		''' <summary>
		''' The DataMember name here matches the id property name used by the repair shop link
		''' classes.
		''' </summary>
		<DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)> _
		Protected m_claimrepairshopid As Integer

		''' <summary>
		''' Because EmitDefaultValue is False, Active is written only when True. A missing member
		''' reads back as False.
		''' </summary>
		<DataMember(Name:="Active", EmitDefaultValue:=False)> _
		Protected m_active As Boolean

		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
		Protected m_displayname As String

		<DataMember(Name:="City", EmitDefaultValue:=False)> _
		Protected m_city As String

		<DataMember(Name:="State", EmitDefaultValue:=False)> _
		Protected m_state As String

#End Region

#Region " Public Properties "

		Public Property ClaimRepairShopId As Integer
			Get
				Return Me.m_claimrepairshopid
			End Get
			Set(value As Integer)
				SetFieldValue(Me.m_claimrepairshopid, value, "ClaimRepairShopId", True)
			End Set
		End Property

		Public Property [Active] As Boolean
			Get
				Return Me.m_active
			End Get
			Set(value As Boolean)
				SetFieldValue(Me.m_active, value, "Active", True)
			End Set
		End Property

		Public Property DisplayName As String
			Get
				Return Me.m_displayname
			End Get
			Set(value As String)
				SetFieldValue(Me.m_displayname, value, "DisplayName", True)
			End Set
		End Property

		Public Property City As String
			Get
				Return Me.m_city
			End Get
			Set(value As String)
				SetFieldValue(Me.m_city, value, "City", True)
			End Set
		End Property

		Public Property State As String
			Get
				Return Me.m_state
			End Get
			Set(value As String)
				SetFieldValue(Me.m_state, value, "State", True)
			End Set
		End Property

		''' <summary>
		''' Each of the three strings is checked on its own. With DisplayName "Main St Body", City
		''' "" and State "  ", only DisplayName is emitted, and City and State become Nothing.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_displayname) Then
				Me.m_displayname = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_city) Then
				Me.m_city = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_state) Then
				Me.m_state = Nothing
			End If

		End Sub

		''' <summary>
		''' This restores the fields nulled just above to "". Fields that held whitespace end as ""
		''' rather than their earlier spaces.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_displayname Is Nothing Then
				Me.m_displayname = String.Empty
			End If
			If Me.m_city Is Nothing Then
				Me.m_city = String.Empty
			End If
			If Me.m_state Is Nothing Then
				Me.m_state = String.Empty
			End If
		End Sub

		''' <summary>
		''' Any of the three members absent from the input leaves its field Nothing, and each is
		''' replaced by "". Present values are kept as given.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_displayname Is Nothing Then
				Me.m_displayname = String.Empty
			End If
			If Me.m_city Is Nothing Then
				Me.m_city = String.Empty
			End If
			If Me.m_state Is Nothing Then
				Me.m_state = String.Empty
			End If
		End Sub
#End Region

	End Class
End Namespace
