' Represents a claim payee phrase lookup entry with an id, description text and enabled flag,
' mapped by id to the ClaimPayeePhrase table. The OnSerializing, OnSerialized and OnDeserialized
' callbacks work as a set around each serialization pass. They suppress empty descriptions in the
' output and leave the live object with an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' Administration.ClaimPayeePhrase
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	<DataTable("connection_company", "ClaimPayeePhrase", "claimpayeephrase_id", "claimpayeephrase_id")> _
	<DataFieldMissing("added_date", "pcadded_date")> _
	Public Class ClaimPayeePhrase
		Inherits InsObject

#Region " Private Variables "

		<DataField("claimpayeephrase_id")> _
		<DataMember(Name:="ClaimPayeePhraseId", EmitDefaultValue:=False)> _
		Protected m_claimpayeephraseid As Integer

		''' <summary>
		''' The getter below can return String.Empty but never Nothing once a serialize or
		''' deserialize pass has finished.
		''' </summary>
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_dscr As String

		<DataField("enabled")> _
		<DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
		Protected m_enabled As Boolean

#End Region

#Region " Public Properties "

		Public Property ClaimPayeePhraseId As Integer
			Get
				Return m_claimpayeephraseid
			End Get
			Set(value As Integer)
				SetFieldValue(m_claimpayeephraseid, value, "ClaimPayeePhraseId", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_dscr
			End Get
			Set(value As String)
				SetFieldValue(m_dscr, value, "Description", True)
			End Set
		End Property

		Public Property [Enabled] As Boolean
			Get
				Return m_enabled
			End Get
			Set(value As Boolean)
				SetFieldValue(m_enabled, value, "Enabled", True)
			End Set
		End Property

		''' <summary>
		''' Blank or whitespace-only text is cleared to Nothing so that the member is omitted from
		''' the output. For example, a description of " " produces no Description element at all.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_dscr) Then
				Me.m_dscr = Nothing
			End If
		End Sub

		''' <summary>
		''' Serialization left the field as Nothing when it was blank. It is reset to "" here so
		''' callers reading Description afterwards get a string.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_dscr Is Nothing Then
				Me.m_dscr = String.Empty
			End If
		End Sub

		''' <summary>
		''' A stream lacking Description leaves the field Nothing, and this maps it to "". Text that
		''' is present is kept as received, including surrounding spaces.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_dscr Is Nothing Then
				Me.m_dscr = String.Empty
			End If
		End Sub

#End Region


	End Class

End Namespace
