Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ContactManagement

Namespace Objects.ContactManagement
	''' <summary>
	''' This class contains the information that identifies a unique telephone number
	''' </summary>
	<Serializable()> _
		<DataContract(Name:="ContactManagementPhone", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("ContactManagement", "Phone", "phone_id", New String() {"phone_id"})>
	<DataFieldMissing("added_date")>
	Public Class Phone
		Inherits InsTableObject

		' Define members
		<DataField("phone_number")> <DataMember(Name:="Number", EmitDefaultValue:=True)> Protected m_Number As String
		''' <summary>
		''' This placeholder stands for a missing number, and IsEmpty and the Number setter both
		''' treat it that way.
		''' </summary>
		Protected Const DefaultPhoneNumber As String = "(000)000-0000"

		<DataField("nameaddresssource_id", True)> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Enums.ContactManagement.NameAddressSource
		<DataField("extension")> <DataMember(Name:="Extension", EmitDefaultValue:=False)> Protected m_Extension As Integer
		<DataField("phonetype_id")> <DataMember(Name:="TypeId", EmitDefaultValue:=False)> Protected m_TypeId As PhoneType
		<DataMember(Name:="TypeDescription", EmitDefaultValue:=False)> Protected m_TypeDescription As String
		<DataField("phone_id")> <DataMember(Name:="PhoneId", EmitDefaultValue:=False)> Protected m_PhoneId As IdValue
		<DataField("status_id")> <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> Protected m_StatusCodeId As Integer

		''' <summary>
		''' Initializes a new instance of the objects.
		''' </summary>
		Public Sub New()
			m_Number = DefaultPhoneNumber
			m_TypeDescription = String.Empty
		End Sub

		''' <summary>
		''' Clear out the values in the object.
		''' </summary>
		Public Sub Clear()
			' Assigning empty through Number stores DefaultPhoneNumber, not an empty string.
			Number = String.Empty
			Extension = 0
		End Sub

		''' <summary>
		''' This property indicates if the object has data.
		''' </summary>
		Public Overrides ReadOnly Property IsEmpty() As Boolean
			Get
				' A phone is empty when the number is blank or the placeholder and the extension
				' is 0. Any other extension, even a negative one, makes it non-empty.
				If (m_Number.Trim.Length = 0 OrElse m_Number = DefaultPhoneNumber) AndAlso m_Extension = 0 Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property

		''' <summary>
		''' The English decimal-digit representation of the phone number.
		''' </summary>
		Public Property Number() As String
			Get
				Return m_Number
			End Get
			Set(ByVal Value As String)
				If Value <> m_Number Then
					If String.IsNullOrEmpty(Value) Then
						m_Number = DefaultPhoneNumber
					Else
						SetFieldValue(m_Number, Value, "Number", True)
						' Only 7- and 10-character input is reformatted. "5551234" becomes
						' "(000)555-1234" and "5551234567" becomes "(555)123-4567". Any other
						' length, including text that is already formatted, is kept as given.
						Select Case m_Number.Length
							Case 0
								m_Number = DefaultPhoneNumber
							Case 7
								m_Number = "(000)" & m_Number.Substring(0, 3) & "-" & m_Number.Substring(3, 4)
							Case 10
								m_Number = "(" & m_Number.Substring(0, 3) & ")" & m_Number.Substring(3, 3) & "-" & m_Number.Substring(6, 4)
						End Select
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Number without pre/suffixs.
		''' </summary>
		Public ReadOnly Property UndecoratedNumber() As String
			Get
				Return m_Number
			End Get
		End Property

		''' <summary>
		''' This is what users will see as DisplayNumber
		''' </summary>
		Public Property DisplayNumber() As String
			Get
				' For example, "(555)123-4567" with extension 12 shows "(555)123-4567 Ext. 12". An
				' extension of 0 or below is not shown.
				If (Me.Extension > 0) Then
					Return Me.Number & " Ext. " & Me.Extension
				Else
					Return Me.Number
				End If
			End Get
			Set(ByVal value As String)
				If value Is Nothing Then
					value = String.Empty
				End If
				' The text before "Ext." goes to Number without trailing spaces. The text after it must parse as
				' an integer, or Convert.ToInt32 throws, including when nothing follows. Number is
				' already set by the time that throws.
				Dim m As Integer = value.IndexOf("Ext.")
				If m > -1 Then
					Me.Number = value.Substring(0, m).TrimEnd()
					Me.Extension = Convert.ToInt32(value.Substring(m + 4).Trim)
				Else
					Me.Number = value
					Me.Extension = 0
				End If
			End Set
		End Property

		''' <summary>
		''' Indicates the source of this phone number.
		''' </summary>
		Public Property NameAddressSourceId() As Enums.ContactManagement.NameAddressSource
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal Value As Enums.ContactManagement.NameAddressSource)
				If Not Value = m_NameAddressSourceId Then
					SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
				End If
			End Set
		End Property

		''' <summary>
		'''  Optional extension associated with the phone number.
		''' </summary>
		Public Property Extension() As Integer
			Get
				Return m_Extension
			End Get
			Set(ByVal Value As Integer)
				If Not Value = m_Extension Then
					SetFieldValue(m_Extension, Value, "Extension", True)
				End If
			End Set
		End Property
		''' <summary>
		'''  Indicates if the number is a: home, work, fax etc.
		''' </summary>
		Public Property TypeId() As PhoneType
			Get
				Return m_TypeId
			End Get
			Set(ByVal Value As PhoneType)
				If Not Value = m_TypeId Then
					SetFieldValue(m_TypeId, Value, "TypeId", True)
				End If
			End Set
		End Property
		''' <summary>
		''' Indicates if the number is a: home, work, fax etc.
		''' </summary>
		Public Property TypeDescription() As String
			Get
				Return m_TypeDescription
			End Get

			Set(ByVal Value As String)
				If Value <> m_TypeDescription Then
					SetFieldValue(m_TypeDescription, Value, "TypeDescription", True)
				End If
			End Set
		End Property
		''' <summary>
		''' The phone table unique identifier.
		''' This should not be used to retrieve PhoneNumber information.
		''' This is an internal ID.
		''' Phone numbers can be retrieved by calling: <seelink href="System.String+Number">Number</seelink>.
		''' </summary>
		Public Property PhoneId() As IdValue
			Get
				If m_PhoneId Is Nothing Then
					m_PhoneId = New IdValue
				End If
				Return m_PhoneId
			End Get
			Set(ByVal Value As IdValue)
				If Value <> m_PhoneId Then
					SetFieldValue(m_PhoneId, Value, "PhoneId", True)
				End If
			End Set
		End Property

		''' <summary>
		''' The status code Id.
		''' </summary>
		Public Property StatusCodeId() As Integer
			Get
				Return m_StatusCodeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_StatusCodeId, Value, "StatusCodeId", True)
			End Set
		End Property

		''' <summary>
		''' Using the OnSerializing.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			' A blank description becomes Nothing so EmitDefaultValue:=False leaves it out.
			' OnSerializedMethod then restores it to empty.
			If String.IsNullOrWhiteSpace(m_TypeDescription) Then
				m_TypeDescription = Nothing
			End If
		End Sub

		''' <summary>
		''' Using the OnSerialized.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_TypeDescription Is Nothing Then
				Me.m_TypeDescription = String.Empty
			End If
		End Sub

		''' <summary>
		''' Using the OnDeserialized.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Data-contract deserialization skips the constructor, so a description missing from
			' the payload would otherwise stay Nothing.
			If Me.m_TypeDescription Is Nothing Then
				Me.m_TypeDescription = String.Empty
			End If
		End Sub

	End Class

End Namespace
