' Holds a street address split into parts (number, prefix, name, type, suffix, county, state id
' and a 5+4 ZIP) as a serializable object. StreetName is trimmed on both read and write. Zip5
' accepts only positive values, and ZipCode formats the two ZIP parts only when Zip5 is set. The
' three serialization callbacks turn blank strings into Nothing so they are omitted from the
' output. Afterwards, and after deserialization, they turn Nothing back into empty strings, so
' every string field is non-null once the object has been through either step.
Namespace Objects

	<Serializable()>
	<Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ParsedAddress
		Inherits InsObject

#Region "Member Variables"
		''' <summary>
		''' County and StreetNumber start as Nothing, while the other street strings start empty.
		''' After any serialization or deserialization, all of them are empty rather than Nothing.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="County", EmitDefaultValue:=False)>
		Protected m_County As String
		<Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer
		''' <summary>
		''' Deserialization does not run field initializers, so these empty defaults apply only to
		''' objects built with New; OnDeserializedMethod covers objects created by deserializing.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="StreetName", EmitDefaultValue:=False)>
		Protected m_StreetName As String = String.Empty
		<Runtime.Serialization.DataMember(Name:="StreetNumber", EmitDefaultValue:=False)>
		Protected m_StreetNumber As String
		<Runtime.Serialization.DataMember(Name:="StreetPrefix", EmitDefaultValue:=False)>
		Protected m_StreetPrefix As String = String.Empty
		<Runtime.Serialization.DataMember(Name:="Streetsuffix", EmitDefaultValue:=False)>
		Protected m_Streetsuffix As String = String.Empty
		<Runtime.Serialization.DataMember(Name:="StreetType", EmitDefaultValue:=False)>
		Protected m_StreetType As String = String.Empty
		''' <summary>
		''' A Zip5 of 0 means no ZIP. ZipCode checks for that, and EmitDefaultValue False omits it
		''' from the output.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="Zip5", EmitDefaultValue:=False)>
		Protected m_Zip5 As Integer
		<Runtime.Serialization.DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)>
		Protected m_ZipPlus4 As Integer = 0

#End Region

#Region "Ctors"

#End Region

#Region "Plumbing"
		Public Property County() As String
			Get
				Return m_County
			End Get
			Set(ByVal value As String)
				m_County = value
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				m_StateId = value
			End Set
		End Property

		Public Property StreetName() As String
			Get
				' The getter trims as well as the setter, because the Protected field can be
				' written directly by derived classes or by deserialization without going through
				' the setter.
				If String.IsNullOrEmpty(m_StreetName) = False Then
					Return m_StreetName.Trim()
				Else
					Return m_StreetName
				End If
			End Get
			Set(ByVal value As String)
				' Nothing and "" are stored unchanged. Any other value is stored trimmed, so "
				' Main " becomes "Main".
				If String.IsNullOrEmpty(value) = False Then
					m_StreetName = value.Trim()
				Else
					m_StreetName = value
				End If
			End Set
		End Property

		Public Property StreetNumber() As String
			Get
				Return m_StreetNumber
			End Get
			Set(ByVal value As String)
				m_StreetNumber = value
			End Set
		End Property

		Public Property StreetPrefix() As String
			Get
				Return m_StreetPrefix
			End Get
			Set(ByVal value As String)
				m_StreetPrefix = value
			End Set
		End Property

		Public Property Streetsuffix() As String
			Get
				Return m_Streetsuffix
			End Get
			Set(ByVal value As String)
				m_Streetsuffix = value
			End Set
		End Property

		Public Property StreetType() As String
			Get
				Return m_StreetType
			End Get
			Set(ByVal value As String)
				m_StreetType = value
			End Set
		End Property

		Public Property Zip5() As Integer
			Get
				Return m_Zip5
			End Get
			Set(ByVal value As Integer)

				' Zero and negative values are ignored and the previous ZIP is kept, so once Zip5
				' is set it cannot be cleared back to 0 through this property.
				If value > 0 Then
					m_Zip5 = value
				End If
			End Set
		End Property

		Public Property ZipPlus4() As Integer
			Get
				Return m_ZipPlus4
			End Get
			Set(ByVal value As Integer)
				m_ZipPlus4 = value
			End Set
		End Property

		Public ReadOnly Property ZipCode As String
			Get
				' The "00000" and "0000" formats pad with leading zeros, and the plus-4 part is
				' always appended. For example, Zip5 501 with ZipPlus4 0 gives "00501-0000", while
				' Zip5 0 gives an empty string whatever ZipPlus4 holds.
				If Zip5 > 0 Then
					Return Zip5.ToString("00000") + "-" + ZipPlus4.ToString("0000")
				Else
					Return String.Empty
				End If
			End Get
		End Property

#End Region

#Region " Serialization methods "
		''' <summary>
		''' Same pattern as the other objects: whitespace-only parts become Nothing so the
		''' serializer leaves them out.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
			If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
			If String.IsNullOrWhiteSpace(m_StreetNumber) Then m_StreetNumber = Nothing
			If String.IsNullOrWhiteSpace(m_StreetPrefix) Then m_StreetPrefix = Nothing
			If String.IsNullOrWhiteSpace(m_Streetsuffix) Then m_Streetsuffix = Nothing
			If String.IsNullOrWhiteSpace(m_StreetType) Then m_StreetType = Nothing
		End Sub
		''' <summary>
		''' Restores empty strings after serialization. Whitespace-only values come back as ""
		''' rather than in their earlier form.
		''' </summary>
		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_County Is Nothing Then m_County = String.Empty
			If m_StreetName Is Nothing Then m_StreetName = String.Empty
			If m_StreetNumber Is Nothing Then m_StreetNumber = String.Empty
			If m_StreetPrefix Is Nothing Then m_StreetPrefix = String.Empty
			If m_Streetsuffix Is Nothing Then m_Streetsuffix = String.Empty
			If m_StreetType Is Nothing Then m_StreetType = String.Empty
		End Sub
		''' <summary>
		''' Missing elements leave Nothing, which is replaced with an empty string so every string
		''' part is non-null after reading.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_County Is Nothing Then m_County = String.Empty
			If m_StreetName Is Nothing Then m_StreetName = String.Empty
			If m_StreetNumber Is Nothing Then m_StreetNumber = String.Empty
			If m_StreetPrefix Is Nothing Then m_StreetPrefix = String.Empty
			If m_Streetsuffix Is Nothing Then m_Streetsuffix = String.Empty
			If m_StreetType Is Nothing Then m_StreetType = String.Empty
		End Sub
#End Region

	End Class

End Namespace
