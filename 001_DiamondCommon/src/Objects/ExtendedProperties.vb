' Keeps a bag of named values in a HybridDictionary, lower-casing each key that passes through the
' indexer, Contains and Remove, and storing enum values as Integers. Items creates the dictionary
' on first use, which also covers a deserialized bag whose dictionary was not sent. KnownType
' lists the extra classes the data contract may carry as values.
Imports System.Text
Imports System.Runtime.Serialization

Namespace Objects
    ''' <summary>
    ''' Serializable Collection of Strings and Objects
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    KnownType(GetType(IdValue)), _
    KnownType(GetType(Diamond.Common.Objects.Policy.Breakout)), _
    KnownType(GetType(Diamond.Common.Objects.Policy.BreakoutDetails))> _
    Public Class ExtendedProperties
        ''' <summary>
        ''' Nothing until Items is first read. A never-used bag sends no Items member, and the
        ''' serializer runs no constructor, so a received bag can still hold Nothing here.
        ''' </summary>
        <DataMember(Name:="Items", EmitDefaultValue:=False)> _
        Private m_Items As Specialized.HybridDictionary

        Public Sub New()
        End Sub

        Public ReadOnly Property Items() As Specialized.HybridDictionary
            Get
                If m_Items Is Nothing Then m_Items = New Specialized.HybridDictionary
                Return m_Items
            End Get
        End Property

        ''' <summary>
        ''' Reading Empty creates the dictionary if needed, so a brand-new bag reports True.
        ''' </summary>
        Public ReadOnly Property Empty() As Boolean
            Get
                Return (Items.Count = 0)
            End Get
        End Property

        Default Public Property Item(ByVal key As String) As Object
            Get
                ' A missing key returns Nothing rather than throwing. Keys that differ only in
                ' case find the same entry, so "Rate" and "RATE" both read "rate".
                Return Items(FixKey(key))
            End Get
            Set(ByVal value As Object)
                ' Enums are stored as Int32, so a member with value 2 reads back as the Integer 2,
                ' not the enum. An enum value outside the Int32 range makes Convert.ToInt32 throw,
                ' and that error is rethrown naming the key.
                If TypeOf value Is [Enum] Then
                    Try
                        Items(FixKey(key)) = Convert.ToInt32(value)
                    Catch ex As Exception
                        Throw New Exception(String.Format("Error converting '{0}' Enum to an Integer for Key '{1}'", value.ToString, key), ex)
                    End Try
                Else
                    Items(FixKey(key)) = value
                End If
            End Set
        End Property

        Public Function Contains(ByVal key As Object) As Boolean
            Return Items.Contains(FixKey(key))
        End Function

        Public Sub Remove(ByVal key As Object)
            key = FixKey(key)
            If Items.Contains(key) Then Items.Remove(key)
        End Sub

        Public Sub TraceValues()
            Dim value As Object
            ' Keys are read as String. Every key added through this class is a String, because
            ' FixKey returns one.
            For Each key As String In Items.Keys
                Dim sb As New StringBuilder
                sb.Append(key)
                sb.Append(" = ")
                value = Item(key)
                If value Is Nothing Then
                    sb.Append("Nothing")
                Else
                    sb.Append(value.ToString)
                End If

                Diagnostics.DebugUtils.Trace(sb.ToString)
            Next
        End Sub

        ''' <summary>
        ''' Uses ToString, then ToLower under the current culture, so an Integer key 5 becomes "5".
        ''' A Nothing key throws NullReferenceException.
        ''' </summary>
        Private Function FixKey(ByVal base As Object) As String
            Return base.ToString.ToLower
        End Function

    End Class
End Namespace
