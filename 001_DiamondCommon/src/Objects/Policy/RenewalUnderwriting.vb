' Holds one renewal underwriting history row as a data-contract object whose fields map to
' database columns through DataField attributes. Each property reads its field directly and writes
' through the inherited SetFieldValue. String fields start as String.Empty, so callers normally
' never see Nothing for them. The three serialization hooks run in a fixed order: OnSerializing
' turns blank values into Nothing so EmitDefaultValue:=False can leave them out, OnSerialized puts
' the empty defaults back on the live object, and OnDeserialized builds the same defaults on a
' received copy.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.Policy
	<System.Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "RenewalUnderwritingHistory", "renewalunderwritinghistory_id", New String() {"renewalunderwritinghistory_id"}), DataFieldMissing("added_date")> _
	Public Class RenewalUnderwriting
		Inherits InsObject

		''' <summary>
		''' Stays Nothing until first read, because the RenewalUnderwritingHistoryId getter creates
		''' the IdValue lazily.
		''' </summary>
		<DataField("renewalunderwritinghistory_id"), DataMember(Name:="RenewalUnderwritingHistoryId", EmitDefaultValue:=False)> _
			Protected m_RenewalUnderwritingHistoryId As IdValue

		<DataField("newvalue"), DataMember(Name:="NewValue", EmitDefaultValue:=False)> _
			Protected m_NewValue As String = String.Empty

		<DataField("table_name"), DataMember(Name:="TableName", EmitDefaultValue:=False)> _
			Protected m_TableName As String = String.Empty

		<DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
			Protected m_Description As String = String.Empty

		<DataField("field_name"), DataMember(Name:="FieldName", EmitDefaultValue:=False)> _
			Protected m_FieldName As String = String.Empty

		<DataField("renewal_ver"), DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
			Protected m_RenewalVersion As Integer

		<DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
			Protected m_UsersId As Integer

		<DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
			Protected m_PolicyId As Integer

		<DataField("transdate"), DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
			Protected m_TransactionDate As InsDateTime

		<DataField("changeadddelete"), DataMember(Name:="ChangeAddDelete", EmitDefaultValue:=False)> _
			Protected m_ChangeAddDelete As String = String.Empty

		<DataField("changelevel"), DataMember(Name:="ChangeLevel", EmitDefaultValue:=False)> _
			Protected m_ChangeLevel As String = String.Empty

		''' <summary>
		''' Has no public setter, so it is filled only by the loginName constructor or by
		''' deserialization, which writes the field directly.
		''' </summary>
		<DataField("login_name", True), DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
			Protected m_LoginName As String = String.Empty

		Public Sub New()
		End Sub

		''' <summary>
		''' Runs the parameterless constructor first, then assigns the field directly without going
		''' through SetFieldValue.
		''' </summary>
		Public Sub New(loginName As String)
			Me.New()
			m_LoginName = loginName
		End Sub

		Public Property RenewalUnderwritingHistoryId() As IdValue
			Get
				' Creating the IdValue on read means callers always get one, even on a
				' deserialized copy where this member was omitted.
				If m_RenewalUnderwritingHistoryId Is Nothing Then
					m_RenewalUnderwritingHistoryId = New IdValue()
				End If
				Return m_RenewalUnderwritingHistoryId
			End Get
			Set
				' Every setter in the class routes through SetFieldValue with its property name
				' and True, so a change goes through inherited logic rather than a bare field
				' write.
				Me.SetFieldValue(Of IdValue)(m_RenewalUnderwritingHistoryId, value, "RenewalUnderwritingHistoryId", True)
			End Set
		End Property

		Public Property NewValue() As String
			Get
				Return m_NewValue
			End Get
			Set
				Me.SetFieldValue(Of String)(m_NewValue, value, "NewValue", True)
			End Set
		End Property

		Public Property TableName() As String
			Get
				Return m_TableName
			End Get
			Set
				Me.SetFieldValue(Of String)(m_TableName, value, "TableName", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set
				Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property FieldName() As String
			Get
				Return m_FieldName
			End Get
			Set
				Me.SetFieldValue(Of String)(m_FieldName, value, "FieldName", True)
			End Set
		End Property

		Public Property RenewalVersion() As Integer
			Get
				Return m_RenewalVersion
			End Get
			Set
				Me.SetFieldValue(Of Integer)(m_RenewalVersion, value, "RenewalVersion", True)
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set
				Me.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
			End Set
		End Property

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				Me.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		Public Property TransactionDate() As InsDateTime
			Get
				Return m_TransactionDate
			End Get
			Set
				Me.SetFieldValue(Of InsDateTime)(m_TransactionDate, value, "TransactionDate", True)
			End Set
		End Property

		Public Property ChangeAddDelete() As String
			Get
				Return m_ChangeAddDelete
			End Get
			Set
				Me.SetFieldValue(Of String)(m_ChangeAddDelete, value, "ChangeAddDelete", True)
			End Set
		End Property

		Public Property ChangeLevel() As String
			Get
				Return m_ChangeLevel
			End Get
			Set
				Me.SetFieldValue(Of String)(m_ChangeLevel, value, "ChangeLevel", True)
			End Set
		End Property

		Public ReadOnly Property LoginName() As String
			Get
				Return m_LoginName
			End Get
		End Property

		''' <summary>
		''' Runs just before DataContract serialization. Empty or whitespace-only strings become
		''' Nothing, which EmitDefaultValue:=False then drops from the payload. Example: a NewValue
		''' of three spaces becomes Nothing here and String.Empty after OnSerialized, so serializing
		''' also reduces such a value to empty on this object.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_NewValue) Then m_NewValue = Nothing
			If String.IsNullOrWhiteSpace(m_TableName) Then m_TableName = Nothing
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
			If String.IsNullOrWhiteSpace(m_FieldName) Then m_FieldName = Nothing
			If String.IsNullOrWhiteSpace(m_ChangeAddDelete) Then m_ChangeAddDelete = Nothing
			If String.IsNullOrWhiteSpace(m_ChangeLevel) Then m_ChangeLevel = Nothing
			If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
			' An empty transaction date is switched to its nothing state in the same way, and
			' OnSerialized reverses this.
			If m_TransactionDate.IsEmpty() Then m_TransactionDate.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after serialization finishes and restores String.Empty and the empty date, so later
		''' reads on the live object still get no Nothing strings.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_NewValue Is Nothing Then m_NewValue = String.Empty
			If m_TableName Is Nothing Then m_TableName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_FieldName Is Nothing Then m_FieldName = String.Empty
			If m_ChangeAddDelete Is Nothing Then m_ChangeAddDelete = String.Empty
			If m_ChangeLevel Is Nothing Then m_ChangeLevel = String.Empty
			If m_LoginName Is Nothing Then m_LoginName = String.Empty
			If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
		End Sub

		''' <summary>
		''' DataContract deserialization skips constructors and field initializers, so omitted
		''' strings arrive as Nothing. This hook rebuilds the String.Empty defaults and the empty
		''' date that the initializers would otherwise have supplied.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_NewValue Is Nothing Then m_NewValue = String.Empty
			If m_TableName Is Nothing Then m_TableName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_FieldName Is Nothing Then m_FieldName = String.Empty
			If m_ChangeAddDelete Is Nothing Then m_ChangeAddDelete = String.Empty
			If m_ChangeLevel Is Nothing Then m_ChangeLevel = String.Empty
			If m_LoginName Is Nothing Then m_LoginName = String.Empty
			If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
		End Sub

	End Class
End Namespace
