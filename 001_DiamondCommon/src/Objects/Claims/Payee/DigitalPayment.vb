' Holds a claim payee's link to a digital payment interface: a payee number and two external
' identifier strings, stored through the inherited SetFieldValue and exposed as a data contract.
' The three serialization callbacks share the two string fields and run in a fixed order around
' each serializer pass. Blank values become Nothing before writing, so EmitDefaultValue:=False
' leaves them out. They are set back to String.Empty afterwards, and values missing from a message
' read in also become String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Payee

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="DigitalPayment")>
	<DataTable("connection_company", "ClaimPayeeDigitalPayment", "", New String() {"claimpayee_num", "interfaceconfig_id"})>
	<DataFieldMissing(New String() {"added_date"})>
	Public Class DigitalPayment
		Inherits BaseDigitalPayment

#Region " Variables "

		''' <summary>
		''' With EmitDefaultValue:=False a zero payee number is not written, and a message without
		''' it deserializes to 0.
		''' </summary>
		<DataField("claimpayee_num")>
		<DataMember(Name:="ClaimPayeeNum", EmitDefaultValue:=False)>
		Protected m_ClaimPayeeNum As Integer

		<DataField("external_payee_identifier")>
		<DataMember(Name:="ExternalPayeeIdentifier", EmitDefaultValue:=False)>
		Protected m_ExternalPayeeIdentifier As String

		<DataField("external_payee_user_identifier")>
		<DataMember(Name:="ExternalPayeeUserIdentifier", EmitDefaultValue:=False)>
		Protected m_ExternalPayeeUserIdentifier As String

#End Region

#Region " Properties "

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Gets or sets the related Payee Num
		''' </summary>
		Public Property ClaimPayeeNum() As Integer
			Get
				Return m_ClaimPayeeNum
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimPayeeNum, Value, "ClaimPayeeNum", True)
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Gets or sets the External Payee Identifier
		''' </summary>
		Public Property ExternalPayeeIdentifier() As String
			Get
				Return m_ExternalPayeeIdentifier
			End Get
			Set(Value As String)
				SetFieldValue(m_ExternalPayeeIdentifier, Value, "ExternalPayeeIdentifier", True)
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Gets or sets the External Payee User Identifier
		''' </summary>
		Public Property ExternalPayeeUserIdentifier() As String
			Get
				Return m_ExternalPayeeUserIdentifier
			End Get
			Set(Value As String)
				SetFieldValue(m_ExternalPayeeUserIdentifier, Value, "ExternalPayeeUserIdentifier", True)
			End Set
		End Property

#End Region

#Region " Serialization / Deserialization Methods "

		<OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
			' Whitespace-only values count as blank here, so "  " is left out of the output and
			' comes back as String.Empty after the next callback, not as the original spaces.
			If String.IsNullOrWhiteSpace(m_ExternalPayeeIdentifier) Then m_ExternalPayeeIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_ExternalPayeeUserIdentifier) Then m_ExternalPayeeUserIdentifier = Nothing
		End Sub

		<OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
			' Runs after the write so that the in-memory object again holds String.Empty rather
			' than Nothing for code reading the properties.
			If m_ExternalPayeeIdentifier Is Nothing Then m_ExternalPayeeIdentifier = String.Empty
			If m_ExternalPayeeUserIdentifier Is Nothing Then m_ExternalPayeeUserIdentifier = String.Empty
		End Sub

		<OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Fields missing from an incoming message stay Nothing after deserialization; this
			' keeps the getters from returning Nothing.
			If m_ExternalPayeeIdentifier Is Nothing Then m_ExternalPayeeIdentifier = String.Empty
			If m_ExternalPayeeUserIdentifier Is Nothing Then m_ExternalPayeeUserIdentifier = String.Empty
		End Sub

#End Region

	End Class

End Namespace
