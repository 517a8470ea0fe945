Imports Diamond.Common.Attributes

Namespace Objects.Forms
''' <summary>
''' Field values reach the base class only through SetFieldValue calls, and the serialization hooks
''' below keep the description from being sent as blank text.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "FormatField", "", "formatfield_id")> _
<Diamond.Common.Attributes.DataFieldMissing("")> _
Public Class FormatField


    Inherits InsObject
#Region "private variables"
    ''' <summary>
    ''' The wire name is "FormatField", not "FormatFieldID". Renaming it breaks existing contract
    ''' consumers.
    ''' </summary>
    <DataField("formatfield_id"), System.Runtime.Serialization.DataMember(name:="FormatField", EmitDefaultValue:=False)> _
    Protected m_FormatFieldID As Integer
    ''' <summary>
    ''' Because EmitDefaultValue is False, a description that is Nothing when written is left out of
    ''' the output, which the hooks below arrange for blank text.
    ''' </summary>
    <DataField("formatfield_dscr"), System.Runtime.Serialization.DataMember(name:="FormatFieldDscr", EmitDefaultValue:=False)> _
    Protected m_FormatFieldDscr As String
#End Region
#Region "properties"
    Public Property FormatFieldID As Integer
        Get
            Return m_FormatFieldID
        End Get
        Set(ByVal Value As Integer)
            ' Writes go through the inherited SetFieldValue with the property name instead of
            ' assigning the field directly.
            SetFieldValue(Of Integer)(m_FormatFieldID, Value, "FormatFieldID", True)
        End Set
    End Property

    Public Property FormatFieldDscr As String
        Get
            Return m_FormatFieldDscr
        End Get
        Set(ByVal Value As String)
            ' Whitespace set here is stored as given; it only changes when the object is
            ' serialized.
            SetFieldValue(Of String)(m_FormatFieldDscr, Value, "FormatFieldDscr", True)
        End Set
    End Property

#End Region
    Public Sub New()
        MyBase.New()
    End Sub

#Region " Serialization Privates "
    ''' <summary>
    ''' Whitespace-only descriptions are omitted when sent. Afterwards, and on the receiving side,
    ''' they read as an empty string.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' For example, "   " becomes Nothing, so no FormatFieldDscr member is written.
        If String.IsNullOrWhiteSpace(m_FormatFieldDscr) Then
            m_FormatFieldDscr = Nothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' This also turns a description that was already Nothing into String.Empty, so serializing
        ' changes the sender's object even then.
        If m_FormatFieldDscr Is Nothing Then
            m_FormatFieldDscr = String.Empty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' A missing member leaves the field Nothing, since the data contract serializer runs no
        ' constructor; text that does arrive, even whitespace, is kept as sent.
        If m_FormatFieldDscr Is Nothing Then
            m_FormatFieldDscr = String.Empty
        End If
    End Sub
#End Region
End Class
End Namespace
