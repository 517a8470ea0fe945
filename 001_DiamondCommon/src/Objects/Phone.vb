' Represents one phone record mapped to a database table by the DataTable attribute, with a
' number, extension, type, source and ids. Each setter checks for a change, writes through the
' inherited SetFieldValue and then raises PropertyChanged, so bound views and the base class both
' see edits. Number normalizes 7- and 10-character input into the "(xxx)xxx-xxxx" layout and falls
' back to a placeholder when given nothing. IsEmpty treats that placeholder as blank.
' DisplayNumber joins the number with its extension and type for display, and its setter splits
' such text back into Number and Extension. Serialization callbacks keep an empty TypeDescription
' out of the output and restore it to "" afterwards.
Imports System.ComponentModel
Imports Diamond.Common.Enums

Namespace Objects
	<Serializable()>
	<Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Common.Attributes.DataTable("Connection_Company", "Phone", "phone_id", "phone_id")>
	Public Class Phone
		Inherits InsPolicyDetailTableObject
		Implements INotifyPropertyChanged

#Region "Member Variables"

		''' <summary>
		''' EmitDefaultValue True means Number is always written, even when it still holds the
		''' placeholder.
		''' </summary>
		<Common.Attributes.DataField("phone_num")>
		<Runtime.Serialization.DataMember(Name:="Number", EmitDefaultValue:=True)>
		Protected m_Number As String = DefaultPhoneNumber

		<Common.Attributes.DataField("nameaddresssource_id")>
		<Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
		Protected m_NameAddressSourceId As NameAddressSource

		<Common.Attributes.DataField("phone_ext")>
		<Runtime.Serialization.DataMember(Name:="Extension", EmitDefaultValue:=False)>
		Protected m_Extension As Integer

		<Common.Attributes.DataField("is_primary_number")>
		<Runtime.Serialization.DataMember(Name:="Primary", EmitDefaultValue:=False)>
		Protected m_Primary As Boolean

		<Common.Attributes.DataField("phonetype_id")>
		<Runtime.Serialization.DataMember(Name:="TypeId", EmitDefaultValue:=False)>
		Protected m_TypeId As PhoneType

		''' <summary>
		''' TypeDescription has no DataField, so it is carried in serialization but not mapped to a
		''' column.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="TypeDescription", EmitDefaultValue:=False)>
		Protected m_TypeDescription As String = String.Empty

		<Common.Attributes.DataField("phone_id")>
		<Runtime.Serialization.DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
		Protected m_PhoneId As IdValue
		<Common.Attributes.DataField("unit_num")>
		<Runtime.Serialization.DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Protected m_UnitNum As Integer
		<Common.Attributes.DataField("packagepart_num")>
		<Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
		Protected m_PackagePartNum As Integer
		''' <summary>
		''' The placeholder stands for "no number". Number stores it when assigned Nothing or "",
		''' and IsEmpty counts it as blank.
		''' </summary>
		Public Const DefaultPhoneNumber As String = "(000)000-0000"

#End Region

#Region "Ctors"
		Public Sub New()
		End Sub

		''' <summary>
		''' Writes the fields directly, so no SetFieldValue call and no PropertyChanged event happen
		''' during construction. The description comes from the enum value through GetDescription.
		''' </summary>
		Public Sub New(ByVal type As PhoneType, ByVal number As String)
			m_TypeId = type
			m_Number = number
			m_TypeDescription = type.GetDescription()
		End Sub
#End Region

#Region "Plumbing"

		Public Overrides ReadOnly Property IsEmpty As Boolean
			Get
				' A phone counts as empty only when the number is blank or the placeholder and
				' there is also no extension. For example, the placeholder with Extension 12 is
				' not empty.
				If (m_Number.Trim().Length = 0 OrElse m_Number = DefaultPhoneNumber) AndAlso m_Extension = 0 Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property

		Public Property Number As String
			Get
				Return m_Number
			End Get
			Set(ByVal value As String)
				' Nothing or "" assigned while the placeholder is already held still counts as a
				' change here, so the placeholder is stored again and PropertyChanged is raised.
				If value <> m_Number Then
					If String.IsNullOrEmpty(value) Then
						m_Number = DefaultPhoneNumber
					Else
						Me.SetFieldValue(m_Number, value, "Number", True)

						' The Select reformats whatever SetFieldValue left in m_Number and writes
						' the result straight to the field. For example, "5551234" becomes
						' "(000)555-1234" and "5551234567" becomes "(555)123-4567". Any other
						' length, including text that is already formatted, is kept as given.
						Select Case m_Number.Length
							Case 0
								m_Number = DefaultPhoneNumber
							Case 7
								m_Number =
									"(000)" + m_Number.Substring(0, 3) + "-" + m_Number.Substring(3, 4)
							Case 10
								m_Number =
									"(" + m_Number.Substring(0, 3) + ")" + m_Number.Substring(3, 3) + "-" +
									m_Number.Substring(6, 4)
						End Select
					End If
					' Raised once, after formatting, so listeners see the final formatted text.
					RaisePropertyChanged("Number")
				End If
			End Set
		End Property

		''' <summary>
		''' Will return the number without the wrapping Ext. value in DisplayNumber
		''' </summary>
		Public ReadOnly Property UndecoratedNumber As String
			Get
				Return m_Number
			End Get
		End Property

		''' <summary>
		''' With includeType, the enum member name of TypeId is put in front. The extension is added
		''' only when it is positive, for example "(555)123-4567 Ext. 12".
		''' </summary>
		Public Property DisplayNumber(Optional ByVal includeType As Boolean = False) As String
			Get
				If Extension > 0 Then
					If includeType Then
						Return TypeId.ToString() + ": " + Number + " Ext. " & Extension
					Else
						Return Number + " Ext. " & Extension
					End If
				Else
					If includeType Then
						Return TypeId.ToString() + ": " + Number
					Else
						Return Number
					End If
				End If
			End Get
			Set(ByVal value As String)
				' Text before "Ext.", without trailing spaces, goes to Number, and the rest must
				' convert with CInt or the setter throws. Number is set before Extension, so up to
				' two events are raised. Without the marker, Extension is reset to 0.
				If value Is Nothing Then value = String.Empty
				' IndexOf here is case-sensitive, so "ext." is not recognized. For "(555)123-4567
				' Ext. 12" the index is 14, which gives Number "(555)123-4567" and Extension 12.
				Dim index = value.IndexOf("Ext.")
				If index > -1 Then
					Me.Number = value.Substring(0, index).TrimEnd()
					Me.Extension = CInt(value.Substring(index + 4).Trim())
				Else
					Me.Number = value
					Me.Extension = 0
				End If
			End Set
		End Property

		Public Property NameAddressSourceId As NameAddressSource
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal value As NameAddressSource)
				' Same change-check, SetFieldValue and notify sequence used by every setter below
				' except PackagePartNum.
				If value <> m_NameAddressSourceId Then
					Me.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
					RaisePropertyChanged("NameAddressSourceId")
				End If
			End Set
		End Property

		Public Property Extension() As Integer
			Get
				Return m_Extension
			End Get
			Set(ByVal value As Integer)
				If value <> m_Extension Then
					Me.SetFieldValue(m_Extension, value, "Extension", True)
					RaisePropertyChanged("Extension")
				End If
			End Set
		End Property

		Public Property Primary() As Boolean
			Get
				Return m_Primary
			End Get
			Set(ByVal value As Boolean)
				If value <> m_Primary Then
					Me.SetFieldValue(m_Primary, value, "Primary", True)
					RaisePropertyChanged("Primary")
				End If
			End Set
		End Property

		Public Property TypeId As PhoneType
			Get
				Return m_TypeId
			End Get
			Set(ByVal value As PhoneType)
				If value <> m_TypeId Then
					Me.SetFieldValue(m_TypeId, value, "TypeId", True)
					RaisePropertyChanged("TypeId")
				End If
			End Set
		End Property

		Public Property TypeDescription As String
			Get
				Return m_TypeDescription
			End Get
			Set(value As String)
				If value <> m_TypeDescription Then
					Me.SetFieldValue(m_TypeDescription, value, "TypeDescription", True)
					RaisePropertyChanged("TypeDescription")
				End If
			End Set
		End Property

		''' <summary>
		''' Both accessors create an IdValue on first use, so the getter never returns Nothing and
		''' the setter's comparison always has a non-null left side. That comparison relies on
		''' IdValue's &lt;&gt; operator.
		''' </summary>
		Public Property PhoneId As IdValue
			Get
				If m_PhoneId Is Nothing Then m_PhoneId = New IdValue
				Return m_PhoneId
			End Get
			Set(value As IdValue)
				If m_PhoneId Is Nothing Then m_PhoneId = New IdValue
				If value <> m_PhoneId Then
					Me.SetFieldValue(m_PhoneId, value, "PhoneId", True)
					RaisePropertyChanged("PhoneId")
				End If
			End Set
		End Property

		Public Property UnitNum As Integer
			Get
				Return m_UnitNum
			End Get
			Set(value As Integer)
				If value <> m_UnitNum Then
					Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
					RaisePropertyChanged("UnitNum")
				End If
			End Set
		End Property

		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				' Unlike the other setters, this one writes unconditionally and raises no
				' PropertyChanged event.
				Me.SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' The empty string makes Number store the placeholder, so IsEmpty is True afterwards.
		''' Events are raised only for the properties whose values actually change.
		''' </summary>
		Public Sub Clear()
			Me.Number = String.Empty
			Me.Extension = 0
		End Sub

		''' <summary>
		''' RaiseEvent does nothing when no handler is attached, so no null check is needed.
		''' </summary>
		Private Sub RaisePropertyChanged(propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub
#End Region

#Region "Serialization methods"
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
			' Only TypeDescription gets this treatment. Number is always emitted and is never
			' Nothing in the placeholder scheme.
			If String.IsNullOrWhiteSpace(m_TypeDescription) Then m_TypeDescription = Nothing
		End Sub
		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
		End Sub
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
		End Sub

#End Region

	End Class

End Namespace
