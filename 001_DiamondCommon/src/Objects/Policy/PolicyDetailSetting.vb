' Holds one setting as a description and a value string, identified by two IdValue ids and an
' integer CompanyStateLobId, with a New pair and a Renewal pair of effective and expiration dates.
' Unlike the detail classes beside it, it inherits InsObject and has no DataTable attribute, so
' only its DataField column names tie it to stored data. Every setter goes through SetFieldValue
' with the data-member name. The three serialization hooks blank the two strings and four dates
' before a write, restore them after it, and restore them again after a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyDetailSetting
		Inherits InsObject

		''' <summary>
		''' Starts both strings empty; the four dates are left at their default.
		''' </summary>
		Public Sub New()
			Me.m_Description = String.Empty
			Me.m_Value = String.Empty
		End Sub

#Region "Fields"

		''' <summary>
		''' Both ids are IdValue, created on first read, unlike the plain Integer
		''' CompanyStateLobId.
		''' </summary>
		<DataField("policydetailsettings_id")> _
		<DataMember(Name:= "PolicyDetailSettingsId", EmitDefaultValue:=False)> _
		Private m_PolicyDetailSettingsId As IdValue

		<DataField("policydetailsettingsversion_id")> _
		<DataMember(Name:= "PolicyDetailSettingsVersionId", EmitDefaultValue:=False)> _
		Private m_PolicyDetailSettingsVersionId As IdValue

		''' <summary>
		''' A plain Integer: a zero is omitted from serialized output under EmitDefaultValue:=False
		''' and reads back as zero, with no getter-side creation as for the two ids.
		''' </summary>
		<DataField("companystatelob_id")> _
		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
		Private m_CompanyStateLobId As Integer

		''' <summary>
		''' Column names and serialized names differ here and on the dates (dscr versus Description,
		''' ren_effective_date versus RenewalEffectiveDate), so take care which one a lookup
		''' expects.
		''' </summary>
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String

		<DataField("value")> _
		<DataMember(Name:="Value", EmitDefaultValue:=False)> _
		Private m_Value As String

		<DataField("new_effective_date")> _
		<DataMember(Name:="NewEffectiveDate", EmitDefaultValue:=False)> _
		Private m_NewEffectiveDate As InsDateTime

		<DataField("new_expiration_date")> _
		<DataMember(Name:="NewExpirationDate", EmitDefaultValue:=False)> _
		Private m_NewExpirationDate As InsDateTime

		<DataField("ren_effective_date")> _
		<DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)> _
		Private m_RenewalEffectiveDate As InsDateTime

		<DataField("ren_expiration_date")> _
		<DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)> _
		Private m_RenewalExpirationDate As InsDateTime

#End Region

#Region "Properties"

		Public Property PolicyDetailSettingsId() As IdValue
			Get
				' Created on first read and kept, so this getter never returns Nothing.
				If m_PolicyDetailSettingsId Is Nothing Then m_PolicyDetailSettingsId = New IdValue()
				Return m_PolicyDetailSettingsId
			End Get
			Set(value As IdValue)
				' If Nothing is set here, the next read of the property replaces it with a new
				' IdValue.
				Me.SetFieldValue(Of IdValue)(m_PolicyDetailSettingsId, value, "PolicyDetailSettingsId")
			End Set
		End Property

		Public Property PolicyDetailSettingsVersionId() As IdValue
			Get
				If m_PolicyDetailSettingsVersionId Is Nothing Then m_PolicyDetailSettingsVersionId = New IdValue()
				Return m_PolicyDetailSettingsVersionId
			End Get
			Set(value As IdValue)
				Me.SetFieldValue(Of IdValue)(m_PolicyDetailSettingsVersionId, value, "PolicyDetailSettingsVersionId")
			End Set
		End Property

		Public Property CompanyStateLobId As Integer
			Get
				Return Me.m_CompanyStateLobId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId")
			End Set
		End Property

		Public Property Description As String
			Get
				Return Me.m_Description
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Description, value, "Description")
			End Set
		End Property

		Public Property Value As String
			Get
				Return Me.m_Value
			End Get
			Set(value As String)
				' Inside this setter, value is the parameter, not the Value property, because the
				' parameter shadows the property name under Visual Basic's case-insensitive
				' lookup; nothing recurses.
				Me.SetFieldValue(Of String)(Me.m_Value, value, "Value")
			End Set
		End Property

		Public Property NewEffectiveDate As InsDateTime
			Get
				Return Me.m_NewEffectiveDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_NewEffectiveDate, value, "NewEffectiveDate")
			End Set
		End Property

		Public Property NewExpirationDate As InsDateTime
			Get
				Return Me.m_NewExpirationDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_NewExpirationDate, value, "NewExpirationDate")
			End Set
		End Property

		Public Property RenewalEffectiveDate As InsDateTime
			Get
				Return Me.m_RenewalEffectiveDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_RenewalEffectiveDate, value, "RenewalEffectiveDate")
			End Set
		End Property

		Public Property RenewalExpirationDate As InsDateTime
			Get
				Return Me.m_RenewalExpirationDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_RenewalExpirationDate, value, "RenewalExpirationDate")
			End Set
		End Property

#End Region

#Region "Serialization Handling"

		''' <summary>
		''' For example, with Value empty and only RenewalEffectiveDate empty among the dates, Value
		''' becomes Nothing and that one date is set to nothing, so both are left out of the output
		''' while the other three dates are written.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Value) Then Me.m_Value = Nothing
			If Me.m_NewEffectiveDate.IsEmpty() Then Me.m_NewEffectiveDate.SetToNothing()
			If Me.m_NewExpirationDate.IsEmpty() Then Me.m_NewExpirationDate.SetToNothing()
			If Me.m_RenewalEffectiveDate.IsEmpty() Then Me.m_RenewalEffectiveDate.SetToNothing()
			If Me.m_RenewalExpirationDate.IsEmpty() Then Me.m_RenewalExpirationDate.SetToNothing()
		End Sub

		''' <summary>
		''' Mirrors the pre-write step field for field, so the object reads the same afterward,
		''' except that whitespace-only strings are now empty.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
			If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
			If Me.m_NewEffectiveDate.IsNothing Then Me.m_NewEffectiveDate.SetToEmpty()
			If Me.m_NewExpirationDate.IsNothing Then Me.m_NewExpirationDate.SetToEmpty()
			If Me.m_RenewalEffectiveDate.IsNothing Then Me.m_RenewalEffectiveDate.SetToEmpty()
			If Me.m_RenewalExpirationDate.IsNothing Then Me.m_RenewalExpirationDate.SetToEmpty()
		End Sub

		''' <summary>
		''' Restores the empty defaults for any of the six members absent from incoming data, since
		''' the constructor is not run during data-contract deserialization.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
			If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
			If Me.m_NewEffectiveDate.IsNothing Then Me.m_NewEffectiveDate.SetToEmpty()
			If Me.m_NewExpirationDate.IsNothing Then Me.m_NewExpirationDate.SetToEmpty()
			If Me.m_RenewalEffectiveDate.IsNothing Then Me.m_RenewalEffectiveDate.SetToEmpty()
			If Me.m_RenewalExpirationDate.IsNothing Then Me.m_RenewalExpirationDate.SetToEmpty()
		End Sub

#End Region

	End Class

End Namespace
