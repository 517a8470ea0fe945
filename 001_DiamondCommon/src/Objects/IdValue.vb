' Wraps one record identifier that is either a saved integer key or, for a record not yet saved, a
' Guid, and keeps both forms in a single text field. Every constructor reaches NewIdAndGuid
' through NewString, NewId or NewGuid, and NewIdAndGuid writes the text through the Id or IdGuid
' setter. All readers derive their answer from that text on each access, so no other state has to
' be kept in step. Id falls back to the sentinel -5 when the text is not an integer, and IsNew,
' IdGuidString, equality, ordering and the IConvertible conversions all build on that.
' Serialization callbacks adjust the field around DataContract serialization so blank text is left
' out of the output and comes back as an empty string.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Globalization

Namespace Objects

    ''' <summary>
    ''' A value counts as new whenever its text does not parse as an integer or parses as -5, so
    ''' Guid text, empty text and the text "-5" are all new.
    ''' </summary>
    <Serializable()> _
    <JsonObject(IsReference:=False)> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <TypeConverter(GetType(IdValueTypeConverter))> _
    Public Class IdValue
        Implements ICloneable
        Implements System.IConvertible
        Implements IComparable
        Implements IComparable(Of IdValue)

#Region "Private data members"
        ' This is the guid/id that SHOULD be in use for new (unsaved) databound objects (i.e. -5)
        Private Const newIdValue As Integer = -5
#End Region

#Region "Public Constructors"
        ''' <summary>
        ''' The result is new: its text is a freshly generated Guid, so Id reads -5 and IsNew is
        ''' True.
        ''' </summary>
        Public Sub New()
            NewIdAndGuid(newIdValue, System.Guid.NewGuid())
        End Sub


        ''' <summary>
        ''' Constructor for creating a new identifier with a specific ID
        ''' </summary>
        ''' <param name="value">The value of the ID</param>
        Public Sub New(ByVal value As Integer)
            ' Passing -5 does not store "-5". NewIdAndGuid treats it as the new-record sentinel
            ' and stores a fresh Guid instead, so two calls of New IdValue(-5) never produce equal
            ' values.
            NewId(value)
        End Sub

        ''' <summary>
        ''' Text that parses as an integer is stored as that integer, and anything else must be a
        ''' Guid. An empty, whitespace or other non-Guid string throws FormatException, and Nothing
        ''' throws ArgumentNullException from the Guid constructor.
        ''' </summary>
        Public Sub New(ByVal value As String)
            ' The parsed value is written back through ToString, so "007" is stored as "7" and a
            ' braced or upper-case Guid as the lower-case hyphenated form; Equals then compares
            ' the normalized text.
            NewString(value)
        End Sub

        Public Sub New(ByVal guid As System.Guid)
            NewGuid(guid)
        End Sub

        ''' <summary>
        ''' Nothing throws NullReferenceException at ToString. Any other object's text follows the
        ''' String constructor's rules, so a boxed 12 becomes "12".
        ''' </summary>
        Public Sub New(ByVal value As Object)
            NewString(value.ToString)
        End Sub
#End Region

#Region "User Interface"

        ''' <summary>
        ''' This is the only instance state. EmitDefaultValue False drops the member from
        ''' DataContract output when it is Nothing, which OnSerializingMethod arranges for blank
        ''' text.
        ''' </summary>
        <DataMember(Name:="InternalValue", EmitDefaultValue:=False)> _
        Protected m_InternalValue As String = String.Empty

        <JsonIgnore()> _
        Protected Property InternalValue() As String
            Get
                Return m_InternalValue
            End Get
            Set(ByVal value As String)
                m_InternalValue = value
            End Set
        End Property


#Region "IdValue Properties"
        ''' <summary>
        ''' Returns the ID of the object instance
        ''' </summary>
        Public Property Id() As Integer
            Get
                ' Integer.TryParse sets val to 0 when it fails, so the reset below is what makes
                ' non-integer text, including a Guid or an empty string, read as -5.
                Dim val As Integer = newIdValue
                If Integer.TryParse(InternalValue, val) = False Then
                    val = newIdValue
                End If

                Return val
            End Get
            Set(ByVal value As Integer)
                InternalValue = value.ToString
            End Set
        End Property

        ''' <summary>
        ''' The getter reads only what IdGuidString yields, so a saved integer value returns
        ''' Guid.Empty rather than failing. The setter replaces any integer with the Guid's text,
        ''' which then reads back as Id -5.
        ''' </summary>
        Public Property IdGuid() As Guid
            Get
                Dim retGuid As Guid = Nothing
                Dim s As String = IdGuidString

                If String.IsNullOrEmpty(s) = False Then
                    retGuid = New Guid(s)
                End If

                Return retGuid
            End Get
            Set(ByVal value As Guid)
                InternalValue = value.ToString
            End Set
        End Property

        ''' <summary>
        ''' Returns the Guid string of a new ID value, or an empty string
        ''' </summary>
        Public ReadOnly Property IdGuidString() As String
            Get
                ' Returns the text only when it is Guid text. IsNew rules out saved integers, and
                ' the TryParse check rules out "-5", which is new but not a Guid. Example: text
                ' "42" gives "", text "-5" gives "", and Guid text gives that text.
                Dim val As String = ""
                If IsNew AndAlso String.IsNullOrEmpty(InternalValue) = False Then
                    Dim i As Integer
                    If Integer.TryParse(InternalValue, i) = False Then
                        val = InternalValue
                    End If
                End If
                Return val
            End Get
        End Property

        ''' <summary />
        ''' <remarks>Return true when the ID value indicates it is new.</remarks>
        Public ReadOnly Property IsNew() As Boolean
            Get
                ' True for Guid text, empty text and the integer text "-5", since all three read
                ' as Id -5.
                Return (Me.Id = newIdValue)
            End Get
        End Property
#End Region

#Region "IdValue overrides"
        ''' <summary>
        ''' Requires the exact runtime type, so a derived-class instance never equals a base IdValue
        ''' with the same text. IsNew is computed from InternalValue, so matching text already
        ''' implies matching IsNew, and the result rests on the case-sensitive text comparison.
        ''' </summary>
        Public Overrides Function Equals(ByVal o As Object) As Boolean
            If o Is Nothing OrElse Me.GetType() IsNot o.GetType Then
                Return False
            End If

            Dim compareObj As IdValue = DirectCast(o, IdValue)
            ' Comparing two New items?

            If Me.IsNew = compareObj.IsNew AndAlso Me.InternalValue = compareObj.InternalValue Then
                Return True
            End If

            Return False
        End Function

        ''' <summary>
        ''' Hashes the same text that Equals compares, so equal values hash alike. This needs the
        ''' text to be non-Nothing, which holds outside the span between OnSerializingMethod and
        ''' OnSerializedMethod.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return Me.InternalValue.GetHashCode()
        End Function

        Public Overrides Function ToString() As String
            Return InternalValue
        End Function
#End Region

#Region "IdValue operators"

        ''' <summary>
        ''' A new value never equals any integer, not even -5, and the &lt;&gt; operator below
        ''' mirrors this. For example, New IdValue(7) = 7 is True, while New IdValue() = -5 is
        ''' False.
        ''' </summary>
        Public Shared Operator =(o As IdValue, i As Integer) As Boolean
            If o.IsNew Then
                Return False
            End If

            Return (o.Id = i)
        End Operator

        Public Shared Operator <>(o As IdValue, i As Integer) As Boolean
            If o.IsNew Then
                Return True
            End If

            Return (o.Id <> i)
        End Operator

        ''' <summary>
        ''' Only new values can match a Guid, so a saved value is never equal. A new value with text
        ''' "-5" or empty text has IdGuid Guid.Empty and therefore matches Guid.Empty.
        ''' </summary>
        Public Shared Operator =(o As IdValue, g As Guid) As Boolean
            If Not o.IsNew Then
                Return False
            End If

            Return (o.IdGuid.Equals(g))
        End Operator

        Public Shared Operator <>(o As IdValue, g As Guid) As Boolean
            If Not o.IsNew Then
                Return True
            End If

            Return Not o.IdGuid.Equals(g)
        End Operator

        ''' <summary>
        ''' Delegates to Equals on the left operand. A Nothing on the left throws
        ''' NullReferenceException, while a Nothing on the right yields not equal.
        ''' </summary>
        Public Shared Operator =(ByVal o1 As IdValue, ByVal o2 As IdValue) As Boolean
            Return o1.Equals(o2)
        End Operator

        Public Shared Operator <>(ByVal o1 As IdValue, ByVal o2 As IdValue) As Boolean
            Return Not o1.Equals(o2)
        End Operator

        ''' <summary>
        ''' Concatenation uses the stored text as it stands, either a number or a Guid string.
        ''' </summary>
        Public Shared Operator &(ByVal id As IdValue, ByVal s As String) As String
            Return id.ToString() & s
        End Operator

        Public Shared Operator +(ByVal id As IdValue, ByVal s As String) As String
            Return id.ToString() & s
        End Operator

        Public Shared Operator &(ByVal s As String, ByVal id As IdValue) As String
            Return s & id.ToString()
        End Operator

        Public Shared Operator +(ByVal s As String, ByVal id As IdValue) As String
            Return s & id.ToString()
        End Operator

        ''' <summary>
        ''' Narrowing from Guid or Integer builds through the constructors, so converting -5 yields
        ''' a fresh Guid value, and widening to Integer reports -5 for every new value.
        ''' </summary>
        Public Shared Narrowing Operator CType(g As System.Guid) As IdValue
            Return New IdValue(g)
        End Operator

        Public Shared Widening Operator CType(d As IdValue) As Integer
            Return d.Id
        End Operator

        Public Shared Narrowing Operator CType(ByVal d As Integer) As IdValue
            Return New IdValue(d)
        End Operator


        Public Shared Widening Operator CType(ByVal id As IdValue) As String
            Return id.ToString
        End Operator

        ''' <summary>
        ''' Uses the String constructor, so it throws for text that is neither an integer nor a
        ''' Guid.
        ''' </summary>
        Public Shared Narrowing Operator CType(ByVal s As String) As IdValue
            Return New IdValue(s)
        End Operator

        ''' <summary>
        ''' The &gt; and &lt; operators compare only Id, so any two new values are neither greater
        ''' nor less than each other, whatever their Guids.
        ''' </summary>
        Public Shared Operator >(ByVal o1 As IdValue, ByVal o2 As IdValue) As Boolean
            Return (o1.Id > o2.Id)
        End Operator

        Public Shared Operator <(ByVal o1 As IdValue, ByVal o2 As IdValue) As Boolean
            Return (o1.Id < o2.Id)
        End Operator

#End Region

#End Region

#Region "Private actions"
        Private Sub NewId(ByVal id As Integer)
            ' A fresh Guid is generated on every call but is used only when id is -5.
            NewIdAndGuid(id, System.Guid.NewGuid())
        End Sub

        Private Sub NewGuid(ByVal newGuid As System.Guid)
            NewIdAndGuid(newIdValue, newGuid)
        End Sub

        ''' <summary>
        ''' This is the single point that writes the text. Any id other than -5 is stored as its
        ''' decimal text, and -5 is replaced by the supplied Guid, so no constructor ever stores the
        ''' text "-5".
        ''' </summary>
        Private Sub NewIdAndGuid(ByVal id As Integer, ByVal newGuid As System.Guid)
            If id <> newIdValue Then
                Me.Id = id
            Else
                Me.IdGuid = newGuid
            End If
        End Sub

        Private Sub NewString(ByVal s As String)
            Dim x As Integer
            ' Integer parsing is tried first, so a string of digits is always treated as a saved
            ' id. Guid parsing handles everything else and throws FormatException when the text is
            ' not a Guid.
            If Integer.TryParse(s, x) Then
                NewId(x)
            Else
                NewGuid(New Guid(s))
            End If
        End Sub

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' When receiving a null string, assign null explicitly, suppressing default value 
        ''' </summary>
        ''' <remarks>Allows for the removal of blank fields in XML data! HUzZah!</remarks>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text is cleared here as well, so once OnSerializedMethod runs, such
            ' text is left as an empty string and is not restored.
            If String.IsNullOrWhiteSpace(m_InternalValue) Then
                m_InternalValue = Nothing
            End If
        End Sub

        ''' <summary>
        ''' When writing to an XML string short-hand, change a Null string to a string.empty
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the field after writing, so that the live instance's text is not Nothing
            ' when GetHashCode or ToString is later called.
            If m_InternalValue Is Nothing Then
                m_InternalValue = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Same as above, but for a deserialize, because .NET likes to consider m_InternalValue as VisualBasicZeroString or some other POS.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContract deserialization does not run the field initializer, so a member omitted
            ' from the data arrives as Nothing. It is set to empty here, which reads as Id -5 and
            ' IsNew True.
            If m_InternalValue Is Nothing Then
                m_InternalValue = String.Empty
            End If
        End Sub


#End Region

#Region "IConvertible and ICloneable Implementation"

        Public Function Clone() As Object Implements System.ICloneable.Clone
            Dim iv As IdValue
            ' The copy is rebuilt by parsing the stored text through the String constructor;
            ' empty text is copied as it stands.
            If String.IsNullOrEmpty(Me.InternalValue) Then
                ' The String constructor would throw FormatException on empty text, so a default
                ' value is built and its freshly generated Guid is overwritten with the empty
                ' text.
                iv = New IdValue()
                iv.InternalValue = Me.InternalValue
            Else
                ' The copy goes through the same parsing as the String constructor, so text "-5"
                ' set through the Id property comes back as a fresh Guid, because -5 passes
                ' through NewIdAndGuid.
                iv = New IdValue(Me.InternalValue)
            End If

            Return iv
        End Function

        Public Function GetTypeCode() As System.TypeCode Implements System.IConvertible.GetTypeCode
            Return TypeCode.Object
        End Function

        ''' <summary>
        ''' Only the integer types and String convert. Boolean, Byte, Char, DateTime, Decimal,
        ''' Double, SByte and Single all throw InvalidCastException.
        ''' </summary>
        Public Function ToBoolean(ByVal provider As System.IFormatProvider) As Boolean Implements System.IConvertible.ToBoolean
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Boolean"))
        End Function

        Public Function ToByte(ByVal provider As System.IFormatProvider) As Byte Implements System.IConvertible.ToByte
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Byte"))
        End Function

        Public Function ToChar(ByVal provider As System.IFormatProvider) As Char Implements System.IConvertible.ToChar
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Char"))
        End Function

        Public Function ToDateTime(ByVal provider As System.IFormatProvider) As Date Implements System.IConvertible.ToDateTime
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "DateTime"))
        End Function

        Public Function ToDecimal(ByVal provider As System.IFormatProvider) As Decimal Implements System.IConvertible.ToDecimal
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Decimal"))
        End Function

        Public Function ToDouble(ByVal provider As System.IFormatProvider) As Double Implements System.IConvertible.ToDouble
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Double"))
        End Function

        ''' <summary>
        ''' Converts through Id, so a new value converts as -5, and an Id outside the Int16 range
        ''' throws OverflowException from Convert.
        ''' </summary>
        Public Function ToInt16(ByVal provider As System.IFormatProvider) As Short Implements System.IConvertible.ToInt16
            Return Convert.ToInt16(Me.Id)
        End Function

        Public Function ToInt32(ByVal provider As System.IFormatProvider) As Integer Implements System.IConvertible.ToInt32
            Return Me.Id
        End Function

        ''' <summary>
        ''' Integer widens to Long without loss.
        ''' </summary>
        Public Function ToInt64(ByVal provider As System.IFormatProvider) As Long Implements System.IConvertible.ToInt64
            Return Me.Id
        End Function

        <System.CLSCompliantAttribute(False)>
        Public Function ToSByte(ByVal provider As System.IFormatProvider) As SByte Implements System.IConvertible.ToSByte
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "SByte"))
        End Function

        Public Function ToSingle(ByVal provider As System.IFormatProvider) As Single Implements System.IConvertible.ToSingle
            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", "IdValue", "Single"))
        End Function

        Public Overloads Function ToString(ByVal provider As System.IFormatProvider) As String Implements System.IConvertible.ToString
            Return ToString()
        End Function

        ''' <summary>
        ''' The checks run in a fixed order, and the instance's own type and Object both return the
        ''' instance itself. Each primitive target dispatches to the matching To method, so it
        ''' succeeds or throws as that method does. DBNull and any other type throw
        ''' InvalidCastException.
        ''' </summary>
        Public Function ToType(ByVal conversionType As System.Type, ByVal provider As System.IFormatProvider) As Object _
            Implements System.IConvertible.ToType
            If conversionType Is Nothing Then
                Throw New System.ArgumentNullException("conversionType")
            End If
            If Me.GetType() Is conversionType Then
                Return Me
            End If
            If conversionType Is GetType(Boolean) Then
                Return Me.ToBoolean(provider)
            End If
            If conversionType Is GetType(Char) Then
                Return Me.ToChar(provider)
            End If
            If conversionType Is GetType(SByte) Then
                Return Me.ToSByte(provider)
            End If
            If conversionType Is GetType(Byte) Then
                Return Me.ToByte(provider)
            End If
            If conversionType Is GetType(Int16) Then
                Return Me.ToInt16(provider)
            End If
            If conversionType Is GetType(UInt16) Then
                Return Me.ToUInt16(provider)
            End If
            If conversionType Is GetType(Int32) Then
                Return Me.ToInt32(provider)
            End If
            If conversionType Is GetType(UInt32) Then
                Return Me.ToUInt32(provider)
            End If
            If conversionType Is GetType(Int64) Then
                Return Me.ToInt64(provider)
            End If
            If conversionType Is GetType(UInt64) Then
                Return Me.ToUInt64(provider)
            End If
            If conversionType Is GetType(Single) Then
                Return Me.ToSingle(provider)
            End If
            If conversionType Is GetType(Double) Then
                Return Me.ToDouble(provider)
            End If
            If conversionType Is GetType(Decimal) Then
                Return Me.ToDecimal(provider)
            End If
            If conversionType Is GetType(DateTime) Then
                Return Me.ToDateTime(provider)
            End If
            If conversionType Is GetType(String) Then
                Return Me.ToString(provider)
            End If

            If conversionType Is GetType(Object) Then
                Return Me
            End If

            If (conversionType Is GetType(DBNull)) Then
                Throw New InvalidCastException("InvalidCast_DBNull")
            End If

            Throw New InvalidCastException(String.Format(CultureInfo.CurrentCulture, "InvalidCast_FromTo", Me.[GetType]().FullName, conversionType.FullName))
        End Function

        <System.CLSCompliantAttribute(False)>
        Public Function ToUInt16(ByVal provider As System.IFormatProvider) As UShort Implements System.IConvertible.ToUInt16
            ' All three unsigned conversions throw OverflowException for a new value, because its
            ' Id is -5.
            Return Convert.ToUInt16(Me.Id)
        End Function

        <System.CLSCompliantAttribute(False)>
        Public Function ToUInt32(ByVal provider As System.IFormatProvider) As UInteger Implements System.IConvertible.ToUInt32
            Return Convert.ToUInt32(Me.Id)
        End Function

        <System.CLSCompliantAttribute(False)>
        Public Function ToUInt64(ByVal provider As System.IFormatProvider) As ULong Implements System.IConvertible.ToUInt64
            Return Convert.ToUInt64(Me.Id)
        End Function

#Region "IComparable"

        ''' <summary>
        ''' Sorts in descending Id order because the comparison is reversed. For example, Me at 3
        ''' against other at 7 gives 7.CompareTo(3) = 1, which places Me after. Saved values come
        ''' before new ones, and new values order by their Guid text in reverse. A Nothing argument
        ''' returns -1, placing this instance before it.
        ''' </summary>
        Public Function CompareTo(ByVal other As IdValue) As Integer Implements IComparable(Of IdValue).CompareTo

            If other IsNot Nothing Then

                If other.Id = newIdValue AndAlso Id = newIdValue Then
                    'Compare Guid Strings
                    Return other.IdGuidString.CompareTo(IdGuidString)
                ElseIf other.Id = newIdValue AndAlso Id <> newIdValue Then
                    'Other is New and Me isn't
                    Return -1
                ElseIf other.Id <> newIdValue AndAlso Id = newIdValue Then
                    'Other is NOT new, me is...
                    Return 1
                Else
                    Return other.Id.CompareTo(Id)
                End If
            Else
                Return -1
            End If
        End Function

        ''' <summary>
        ''' Compare this IdValue to another object.  Assume that the object given is of the correct type, and if not, attempt a conversion.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo

            ' Unlike the typed overload, the String and Integer branches compare in natural order
            ' with Me on the left. The string is compared against IdGuidString, so a saved value
            ' compares as an empty string. Any other argument, including Nothing, returns 0.
            If TypeOf obj Is IdValue Then
                Return CompareTo(DirectCast(obj, IdValue))
            ElseIf TypeOf obj Is String Then
                'No type? Compare the string.
                Return IdGuidString.CompareTo(DirectCast(obj, String))
            ElseIf TypeOf obj Is Integer Then
                Return Id.CompareTo(DirectCast(obj, Integer))
            End If

            Return 0

        End Function

#End Region

#End Region

    End Class


End Namespace
