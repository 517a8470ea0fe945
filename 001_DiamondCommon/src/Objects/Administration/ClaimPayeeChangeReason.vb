' Models one claim payee change reason lookup row (id, description, enabled flag) in the
' ClaimPayeeChangeReason table. Unlike the link classes, it names its id column in both key
' arguments of the DataTable attribute. Three serialization callbacks keep the description
' consistent: blank text is dropped from the output, and the in-memory value is never left as
' Nothing after a write or a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' Administration.ClaimPayeeChangeReason
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	<DataTable("connection_company", "ClaimPayeeChangeReason", "claimpayeechangereason_id", "claimpayeechangereason_id")> _
	<DataFieldMissing("added_date", "pcadded_date")> _
	Public Class ClaimPayeeChangeReason
		Inherits InsObject

#Region " Private Variables "

		<DataField("claimpayeechangereason_id")> _
		<DataMember(Name:="ClaimPayeeChangeReasonId", EmitDefaultValue:=False)> _
		Protected m_claimpayeechangereasonid As Integer

		''' <summary>
		''' Once the callbacks below have run, this field holds either real text or String.Empty,
		''' and it is Nothing only while serialization is in progress.
		''' </summary>
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_dscr As String

		''' <summary>
		''' An Enabled value of False is the Boolean default, so it is not emitted. Readers see
		''' False when the member is absent.
		''' </summary>
		<DataField("enabled")> _
		<DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
		Protected m_enabled As Boolean

#End Region

#Region " Public Properties "

		Public Property ClaimPayeeChangeReasonId As Integer
			Get
				Return m_claimpayeechangereasonid
			End Get
			Set(value As Integer)
				SetFieldValue(m_claimpayeechangereasonid, value, "ClaimPayeeChangeReasonId", True)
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
		''' Runs before writing. "", Nothing or "   " all become Nothing so that, with
		''' EmitDefaultValue False, the Description member is left out entirely. The callbacks
		''' assign the field directly, so SetFieldValue is not called for these changes.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_dscr) Then
				Me.m_dscr = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and turns the Nothing back into String.Empty. Original whitespace
		''' such as "  " is not restored; the object ends with "".
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_dscr Is Nothing Then
				Me.m_dscr = String.Empty
			End If
		End Sub

		''' <summary>
		''' When the incoming data had no Description member, the field arrives as Nothing and is
		''' set to "" here.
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
