' Maps an e-signature transmission row keyed by esigntransmission_id, with an envelope identifier
' and a file length, and registers it with both a DataLoader and a DataTable attribute. Setters go
' through SetFieldValue. The hooks keep the envelope identifier non-null in memory while sending
' blank values as Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes


Namespace Objects

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "ESignTransmission"), DataTable("Connection_Company", "ESignTransmission", "esigntransmission_id", {"esigntransmission_id"})>
	Public Class ESignTransmission
		Inherits InsInterfaceTransmissionTableObject

		<DataField("esigntransmission_id")>
		<DataMember(EmitDefaultValue:=False, Name:="ESignTransmissionId")>
		Protected m_ESignTransmissionId As IdValue

		<DataField("envelope_unique_identifier")>
		<DataMember(EmitDefaultValue:=False, Name:="EnvelopeUniqueIdentifier")>
		Protected m_EnvelopeUniqueIdentifier As String = String.Empty

		<DataField("file_length")>
		<DataMember(EmitDefaultValue:=False, Name:="FileLength")>
		Protected m_FileLength As Integer

		Public Property ESignTransmissionId() As IdValue
			Get
				' Lazily creating the IdValue means this getter never returns Nothing, even on a
				' freshly deserialized instance.
				If m_ESignTransmissionId Is Nothing Then
					m_ESignTransmissionId = New IdValue
				End If
				Return m_ESignTransmissionId
			End Get

			Set(Value As IdValue)
				SetFieldValue(m_ESignTransmissionId, Value, "ESignTransmissionId")
			End Set
		End Property


		Public Property EnvelopeUniqueIdentifier() As String
			Get
				Return m_EnvelopeUniqueIdentifier
			End Get

			Set(Value As String)
				SetFieldValue(m_EnvelopeUniqueIdentifier, Value, "EnvelopeUniqueIdentifier")
			End Set
		End Property

		Public Property FileLength() As Integer
			Get
				Return m_FileLength
			End Get

			Set(Value As Integer)
				SetFieldValue(m_FileLength, Value, "FileLength")
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Whitespace counts as blank: "  " is sent as Nothing, so with EmitDefaultValue False
			' the member is omitted. After OnSerializedMethod the field is String.Empty, not the
			' original spaces.
			If String.IsNullOrWhiteSpace(m_EnvelopeUniqueIdentifier) Then
				m_EnvelopeUniqueIdentifier = Nothing
			End If
		End Sub


		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_EnvelopeUniqueIdentifier Is Nothing Then
				m_EnvelopeUniqueIdentifier = String.Empty
			End If
		End Sub


		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Data-contract deserialization skips field initializers, so a missing identifier
			' would stay Nothing without this reset.
			If m_EnvelopeUniqueIdentifier Is Nothing Then
				m_EnvelopeUniqueIdentifier = String.Empty
			End If
		End Sub


	End Class


End Namespace
