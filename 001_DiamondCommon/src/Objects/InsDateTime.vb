' Wraps a Date so that values stored through the constructors, the DateTime setter and the
' arithmetic methods pass through DiamondDate. DiamondDate replaces Date.MinValue, #12/30/1899#
' and anything outside the SqlDateTime range with the #1/1/1800# empty marker. The raw field can
' still hold Date.MinValue, either after default initialisation or after SetToNothing; this is a
' separate nothing state. DateTime, ToString, the operators and the conversions read through
' DiamondDate, so to them that state looks like the empty date. Month, Day, Year, IsNothing and
' the Add methods read the raw field instead.
#Region "Imports Statements"

Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Imports System.Data.SqlTypes

#End Region

Namespace Objects

	<TypeConverter(GetType(InsDateTimeTypeConverter)),
		Serializable(),
		JsonObject(IsReference:=True),
		DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Structure InsDateTime
		Implements IConvertible, IFormattable, IComparable(Of Date), IComparable


#Region "Variable Declarations"
		''' <summary>
		''' Only this field goes into the data contract, under the name DateTime, and JsonIgnore
		''' keeps it out of Json.NET member serialization. With EmitDefaultValue False, the nothing
		''' state (Date.MinValue) is omitted and reads back as Date.MinValue.
		''' </summary>
		<DataMember(Name:="DateTime", EmitDefaultValue:=False), JsonIgnore()>
		Private _dateTime As Date
		''' <summary>
		''' DiamondDate maps every rejected input to this value. It lies inside the SqlDateTime
		''' range, so normalising it again leaves it unchanged.
		''' </summary>
		Private Const emptyDate As Date = #1/1/1800#

#End Region

#Region "Constructors"
		Public Sub New(ByVal newVal As Date)
			Me._dateTime = DiamondDate(newVal)
		End Sub
		''' <summary>
		''' A Nothing argument leaves the field at Date.MinValue, which is the nothing state, not
		''' the empty date.
		''' </summary>
		Public Sub New(ByVal newVal As Date?)
			If newVal.HasValue Then
				Me._dateTime = DiamondDate(newVal.Value)
			End If
		End Sub
		''' <summary>
		''' Text that Date.TryParse cannot read in the current culture becomes the empty date,
		''' because the failed parse yields Date.MinValue.
		''' </summary>
		Public Sub New(ByVal newVal As String)
			Me._dateTime = DiamondDateString(newVal)
		End Sub
#End Region

#Region "Properties"

		Public Property DateTime As Date
			Get
				' The getter normalises again, so a field holding Date.MinValue reads as
				' #1/1/1800#.
				Return DiamondDate(_dateTime)
			End Get
			Set(ByVal value As Date)
				Me._dateTime = DiamondDate(value)
			End Set
		End Property
		''' <summary>
		''' Month, Day and Year read the raw field. For a default or SetToNothing instance they give
		''' 1, 1 and 1, while DateTime reports a year of 1800.
		''' </summary>
		Public ReadOnly Property Month As Integer
			Get
				Return _dateTime.Month
			End Get
		End Property
		Public ReadOnly Property Day As Integer
			Get
				Return _dateTime.Day
			End Get
		End Property
		Public ReadOnly Property Year As Integer
			Get
				Return _dateTime.Year
			End Get
		End Property

#End Region

#Region "Functions"
		''' <summary>
		''' Writes the field directly. The setter or the constructor would turn Date.MinValue into
		''' the empty date, so this is the way back to the raw nothing state on an existing
		''' instance.
		''' </summary>
		Public Sub SetToNothing()
			_dateTime = Date.MinValue
		End Sub
		Public Function IsNothing() As Boolean
			Return _dateTime = Date.MinValue
		End Function

		Public Sub SetToEmpty()
			_dateTime = emptyDate
		End Sub
		''' <summary>
		''' IsNothing and IsEmpty never hold together. A parsed date such as #3/15/1700# normalises
		''' to the empty date, so it reports IsEmpty and not IsNothing.
		''' </summary>
		Public Function IsEmpty() As Boolean
			Return _dateTime = emptyDate
		End Function
		'This will add days just as the AddDays function of the Date class
		Public Function AddDays(ByVal days As Double) As InsDateTime
			' Adds to the raw field, then renormalises through the narrowing conversion. For
			' example, a nothing instance plus one day is 1/2/0001, which is below
			' SqlDateTime.MinValue and becomes #1/1/1800#. Date.AddDays itself throws if the
			' result leaves the Date range.
			Return CType(_dateTime.AddDays(days), InsDateTime)
		End Function
		'This will add months just as the AddMonths function of the Date class
		Public Function AddMonths(ByVal months As Integer) As InsDateTime
			Return CType(_dateTime.AddMonths(months), InsDateTime)
		End Function
		'This will add years just as the AddYears function of the Date class
		Public Function AddYears(ByVal years As Integer) As InsDateTime
			Return CType(_dateTime.AddYears(years), InsDateTime)
		End Function
		''' <summary>
		''' Returns True for any text Date.TryParse accepts, even when normalisation turns it into
		''' the empty date; "1/1/1700" is one such case. On failure, d becomes the default
		''' structure, for which IsNothing is True.
		''' </summary>
		Public Shared Function TryParse(ByVal dateString As String, ByRef d As InsDateTime) As Boolean
			Dim success As Boolean
			Dim sysDt As Date
			success = Date.TryParse(dateString, sysDt)
			If success Then
				d = New InsDateTime(sysDt)
				Return True
			Else
				d = Nothing
				Return False
			End If
		End Function
#End Region

#Region "Operator Overloads"

#Region "Comparison Operators"
		''' <summary>
		''' Appends the normalised Date using Visual Basic's own string conversion, so a nothing
		''' instance appends the empty date's text.
		''' </summary>
		Public Shared Operator &(ByVal s As String, ByVal o As InsDateTime) As String
			Return s & o.DateTime
		End Operator

		''' <summary>
		''' Every comparison operator compares the normalised DateTime with the Date as given. For a
		''' default instance, o = Date.MinValue is False and o = #1/1/1800# is True.
		''' </summary>
		Public Shared Operator =(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If o.DateTime = d Then
				Return True
			Else
				Return False
			End If
		End Operator
		Public Shared Operator <>(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If o.DateTime <> d Then
				Return True
			Else
				Return False
			End If
		End Operator
		Public Shared Operator >(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If o.DateTime > d Then
				Return True
			Else
				Return False
			End If
		End Operator
		Public Shared Operator <(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If o.DateTime < d Then
				Return True
			Else
				Return False
			End If
		End Operator
		''' <summary>
		''' &gt;= and &lt;= are written as the negations of &lt; and &gt;. This gives the same
		''' results because Date ordering is total.
		''' </summary>
		Public Shared Operator >=(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If Not o.DateTime < d Then
				Return True
			Else
				Return False
			End If
		End Operator
		Public Shared Operator <=(ByVal o As InsDateTime, ByVal d As Date) As Boolean
			If Not o.DateTime > d Then
				Return True
			Else
				Return False
			End If
		End Operator

		''' <summary>
		''' Both operands are normalised first, so a nothing operand counts as #1/1/1800#.
		''' </summary>
		Public Shared Operator -(ByVal o As InsDateTime, ByVal d As InsDateTime) As TimeSpan
			Return o.DateTime - d.DateTime
		End Operator
#End Region

#Region "Conversion Operators"
		Public Shared Widening Operator CType(ByVal o As InsDateTime) As Date
			Return o.DateTime
		End Operator
		''' <summary>
		''' The conversion can change the value: out-of-range dates, Date.MinValue and #12/30/1899#
		''' come out as the empty date.
		''' </summary>
		Public Shared Narrowing Operator CType(ByVal d As Date) As InsDateTime
			Dim temp As New InsDateTime(d)
			Return temp
		End Operator
		''' <summary>
		''' A Nothing Date? produces the raw nothing state rather than the empty date.
		''' </summary>
		Public Shared Narrowing Operator CType(ByVal d As Date?) As InsDateTime
			Dim temp As New InsDateTime(d)
			Return temp
		End Operator
		Public Shared Function IsValid(ByVal d As Date?) As Boolean
			Return d.HasValue AndAlso IsValid(d.Value)
		End Function

		Public Shared Widening Operator CType(o As InsDateTime) As String
			Return o.DateTime.ToString
		End Operator
		''' <summary>
		''' Goes through DiamondDateString, so unreadable text gives the empty date. InsDateString
		''' gives the nothing state instead.
		''' </summary>
		Public Shared Narrowing Operator CType(s As String) As InsDateTime
			Dim temp As New InsDateTime(s)
			Return temp
		End Operator
#End Region

		'InsDateTime created from a date string
		Public Shared Function InsDateString(ByVal s As String) As InsDateTime
			Dim success As Boolean
			Dim temp As InsDateTime
			success = TryParse(s, temp)
			Return temp
		End Function

		'Date created from a date string
		Public Shared Function DiamondDateString(ByVal s As String) As Date
			Dim success As Boolean
			Dim temp As Date
			success = Date.TryParse(s, temp)
			Return DiamondDate(temp)
		End Function

		Public Shared Function DiamondDate(ByVal d As Date) As Date
			Return DiamondDate(d, True)
		End Function

		''' <summary>
		''' SqlDateTime runs from 1/1/1753 to 12/31/9999 23:59:59.997. So #3/15/1700# and
		''' Date.MaxValue both become #1/1/1800#. #3/15/2020 2:30 PM# with includeTime False becomes
		''' #3/15/2020#. The one-argument overload always keeps the time.
		''' </summary>
		Public Shared Function DiamondDate(ByVal d As Date, ByVal includeTime As Boolean) As Date
			Dim conversionDate As Date

			If d = Date.MinValue OrElse d = #12/30/1899# OrElse
					d < SqlDateTime.MinValue.Value OrElse
					d > SqlDateTime.MaxValue.Value Then
				conversionDate = emptyDate
			Else
				conversionDate = If(includeTime, d, d.Date)
			End If

			Return conversionDate
		End Function
		''' <summary>
		''' Every ToString overload formats the normalised DateTime, so a nothing instance prints as
		''' the empty date.
		''' </summary>
		Public Overrides Function ToString() As String
			Return DateTime.ToString()
		End Function
		Public Overloads Function ToString(format As String) As String
			Return DateTime.ToString(format)
		End Function
		Public Overloads Function ToString(provider As IFormatProvider) As String
			Return DateTime.ToString(provider)
		End Function
		Public Overloads Function ToString(format As String, formatProvider As IFormatProvider) As String Implements IFormattable.ToString
			Return DateTime.ToString(format, formatProvider)
		End Function
		''' <summary>
		''' Reporting DateTime lets IConvertible consumers treat the value as a date. Of the To
		''' methods, only ToDateTime and the string conversion return a value; the others throw
		''' InvalidCastException.
		''' </summary>
		Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
			Return TypeCode.DateTime
		End Function

		Public Overloads Function ToBoolean(provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
			' The format string has no placeholders, so the message is the literal text
			' InvalidCast_FromTo and the type names after it do not appear.
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Boolean"))
		End Function

		Public Overloads Function ToByte(provider As IFormatProvider) As Byte Implements IConvertible.ToByte
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Byte"))
		End Function

		Public Overloads Function ToChar(provider As IFormatProvider) As Char Implements IConvertible.ToChar
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Char"))
		End Function

		Public Overloads Function ToDateTime(provider As IFormatProvider) As Date Implements IConvertible.ToDateTime
			Return DateTime
		End Function

		Public Overloads Function ToDecimal(provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Decimal"))
		End Function

		Public Overloads Function ToDouble(provider As IFormatProvider) As Double Implements IConvertible.ToDouble
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Double"))
		End Function

		Public Overloads Function ToInt16(provider As IFormatProvider) As Short Implements IConvertible.ToInt16
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Int16"))
		End Function

		Public Overloads Function ToInt32(provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Int32"))
		End Function

		Public Overloads Function ToInt64(provider As IFormatProvider) As Long Implements IConvertible.ToInt64
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Int64"))
		End Function

		<CLSCompliant(False)>
		Public Overloads Function ToSByte(provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "SByte"))
		End Function

		Public Overloads Function ToSingle(provider As IFormatProvider) As Single Implements IConvertible.ToSingle
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "Single"))
		End Function

		Public Function IConvertible_ToString(provider As IFormatProvider) As String Implements IConvertible.ToString
			Return ToString(provider)
		End Function

		<CLSCompliant(False)>
		Public Overloads Function ToUInt16(provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "UInt16"))
		End Function

		<CLSCompliant(False)>
		Public Overloads Function ToUInt32(provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "UInt32"))
		End Function

		<CLSCompliant(False)>
		Public Overloads Function ToUInt64(provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", "InsDateTime", "UInt64"))
		End Function

		''' <summary>
		''' Checks run in this order. Null throws. This structure's own type returns the boxed
		''' instance. A primitive type goes to the matching To method. Object returns the normalised
		''' Date rather than the structure. DBNull and any other type throw.
		''' </summary>
		Public Function ToType(conversionType As Type, provider As IFormatProvider) As Object Implements IConvertible.ToType
			If (conversionType Is Nothing) Then
				Throw New ArgumentNullException("conversionType")
			End If

			If (Me.GetType() Is conversionType) Then
				Return Me
			End If

			If (conversionType Is GetType([Boolean])) Then
				Return ToBoolean(provider)
			End If

			If (conversionType Is GetType([Char])) Then
				Return ToChar(provider)
			End If

			If (conversionType Is GetType([SByte])) Then
				Return ToSByte(provider)
			End If

			If (conversionType Is GetType([Byte])) Then
				Return ToByte(provider)
			End If

			If (conversionType Is GetType([Int16])) Then
				Return ToInt16(provider)
			End If

			If (conversionType Is GetType([UInt16])) Then
				Return ToUInt16(provider)
			End If

			If (conversionType Is GetType([Int32])) Then
				Return ToInt32(provider)
			End If

			If (conversionType Is GetType([UInt32])) Then
				Return ToUInt32(provider)
			End If

			If (conversionType Is GetType([Int64])) Then
				Return ToInt64(provider)
			End If

			If (conversionType Is GetType([UInt64])) Then
				Return ToUInt64(provider)
			End If

			If (conversionType Is GetType([Single])) Then
				Return ToSingle(provider)
			End If

			If (conversionType Is GetType([Double])) Then
				Return ToDouble(provider)
			End If

			If (conversionType Is GetType([Decimal])) Then
				Return ToDecimal(provider)
			End If

			If (conversionType Is GetType(DateTime)) Then
				Return ToDateTime(provider)
			End If

			If (conversionType Is GetType([String])) Then
				Return ToString(provider)
			End If

			If (conversionType Is GetType([Object])) Then
				Return Me.DateTime
			End If
			If (conversionType Is GetType([DBNull])) Then
				Throw New InvalidCastException("InvalidCast_DBNull")
			End If

			Throw New InvalidCastException(String.Format(System.Globalization.CultureInfo.CurrentCulture, "InvalidCast_FromTo", Me.[GetType]().FullName, conversionType.FullName))
		End Function

		''' <summary>
		''' The constructor keeps emptyDate unchanged, so the result reports IsEmpty True and
		''' IsNothing False.
		''' </summary>
		Public Shared Function Empty() As InsDateTime
			Dim temp As New InsDateTime(emptyDate)
			Return temp
		End Function

		''' <summary>
		''' A bare time parses onto the current date, so the exact trimmed text 12:00:00 AM is
		''' rejected before the date rules apply. Other time-only text, such as 00:00, is judged by
		''' IsValid(Date). Nothing fails TryParse and returns False without reaching Trim.
		''' </summary>
		Public Shared Function IsValid(ByVal d As String) As Boolean
			Dim validDate As Date
			Dim validatedDate As Boolean = True
			Try
				validatedDate = Date.TryParse(d, validDate)
				If validatedDate Then
					If d.Trim() = "12:00:00 AM" Then
						validatedDate = False
					Else
						validatedDate = IsValid(validDate)
					End If
				End If
			Catch ex As Exception
				' do nothing, the date is invalid
				validatedDate = False
			End Try
			Return validatedDate
		End Function
		''' <summary>
		''' Rejects Date.MinValue, any time on #1/1/1800# or #12/31/1899#, and anything earlier than
		''' #1/1/1800#. The day check compares invariant MM/dd/yyyy text, so the time is ignored.
		''' For example, #1/1/1800 9:00 AM# is invalid and #1/2/1800# is valid. No upper bound is
		''' checked.
		''' </summary>
		Public Shared Function IsValid(ByVal d As Date) As Boolean
			Dim validatedDate As Boolean = True
			Try
				If d = Date.MinValue Then
					validatedDate = False
				Else
					If d.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) = "01/01/1800" OrElse
						d.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) = "12/31/1899" Then
						validatedDate = False
					End If
				End If

				If d < emptyDate Then
					validatedDate = False
				End If
			Catch ex As Exception
				' do nothing, the date is invalid
				validatedDate = False
			End Try
			Return validatedDate
		End Function

		''' <summary>
		''' Returns true if valid for data store.
		''' </summary>
		''' <returns></returns>
		Public Shared Function IsValid(ByVal d As InsDateTime) As Boolean
			' Uses the normalised DateTime, so a nothing instance is checked as #1/1/1800# and is
			' invalid.
			Return IsValid(d.DateTime)
		End Function

#End Region

		''' <summary>
		''' Compares the normalised value, so a nothing instance sorts as #1/1/1800#.
		''' </summary>
		Public Function CompareTo(ByVal value As Date) As Integer Implements IComparable(Of Date).CompareTo
			Return DateTime.CompareTo(value)
		End Function

		''' <summary>
		''' Null sorts below this instance, so the method returns 1. Only a boxed InsDateTime is
		''' accepted; a boxed Date throws ArgumentException, even though the generic overload takes
		''' Date.
		''' </summary>
		Public Function CompareTo(ByVal value As Object) As Integer Implements IComparable.CompareTo
			If value Is Nothing Then Return 1
			If Not (TypeOf value Is InsDateTime) Then Throw New ArgumentException("Object must be of type InsDateTime")
			Return CompareTo(DirectCast(value, InsDateTime).DateTime)
		End Function

	End Structure
End Namespace
