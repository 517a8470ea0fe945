' Holds a piece of text and an integer index as a serializable pair, with plain field-backed
' properties and no change tracking. Three serialization callbacks keep Text in a fixed form.
' Blank text is nulled before writing so that it is left out of the output. It is set to
' String.Empty again after the write and after reading, so callers see String.Empty rather than
' Nothing outside serialization.
Imports System.Runtime.Serialization

Namespace Objects.Lookup.Advanced
    <Serializable(), System.Xml.Serialization.SoapType([Namespace]:="http://www.ralrolor.com/common/objects/lookup/advanced/searchstring"), System.Xml.Serialization.XmlType([Namespace]:="http://www.ralrolor.com/common/objects/lookup/advanced/searchstring"), System.Xml.Serialization.XmlRoot([Namespace]:="http://www.ralrolor.com/common/objects/lookup/advanced/searchstring")> _
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class SearchString

        <DataMember(Name:="Text", EmitDefaultValue:=False)> Protected m_Text As String
        <DataMember(Name:="Index", EmitDefaultValue:=False)> Protected m_Index As Integer

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal Value As String)
                m_Text = Value
            End Set
        End Property

        Public Property Index() As Integer
            Get
                Return m_Index
            End Get
            Set(ByVal Value As Integer)
                m_Index = Value
            End Set
        End Property


        ''' <summary>
        ''' Whitespace-only text is not put back afterwards: "  " becomes Nothing here and then
        ''' String.Empty in OnSerializedMethod, so the object loses its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Text) Then
                m_Text = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Text Is Nothing Then
                m_Text = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Text Is Nothing Then
                m_Text = String.Empty
            End If
        End Sub

    End Class

End Namespace
