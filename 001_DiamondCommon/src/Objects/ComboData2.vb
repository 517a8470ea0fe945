' Holds a key and text pair, plus an optional extra key string, as a serializable data object
' derived from InsObject. Every property setter calls the base class's SetFieldValue rather than
' assigning its field directly. The DataContract callbacks adjust ComboText around serialization:
' blank text is left out of the written data and comes back as String.Empty.
Imports Ralrolor.Base.Diagnostics
Imports Ralrolor.Base.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Objects
<Serializable()>
<DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>  _
<DebuggerStepThrough()> _
Public Class ComboData2
    Inherits InsObject

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns through the public properties, so both values pass through SetFieldValue just as
    ''' later edits do; KeyString stays unset.
    ''' </summary>
    Public Sub New(ByVal comboKey As Integer, ByVal comboText As String)
        Me.ComboKey = comboKey
        Me.ComboText = comboText
    End Sub

    <DataField("vntKey")> _
    <DataMember(Name:="ComboKey", EmitDefaultValue:=False)> _
    Protected m_ComboKey As Integer
    Public Property ComboKey() As Integer
        Get
            Return m_ComboKey
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ComboKey, Value, "ComboKey", True)
        End Set
    End Property

    ''' <summary>
    ''' Unlike ComboKey and ComboText, this member carries only a DataMember attribute and no
    ''' DataField attribute.
    ''' </summary>
    <DataMember(Name:="KeyString", EmitDefaultValue:=False)> _
    Protected m_KeyString As String
    Public Property KeyString() As String
        Get
            Return m_KeyString
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_KeyString, Value, "KeyString", True)
        End Set
    End Property

    <DataField("vntText")> _
    <DataMember(Name:="ComboText", EmitDefaultValue:=False)> _
    Protected m_ComboText As String
    Public Property ComboText() As String
        Get
            Return m_ComboText
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ComboText, Value, "ComboText", True)
        End Set
    End Property

#Region "DataContractSerializer Methods"
    '//This method is called before serialization. This method corrects Nothing value members.
    '//Note: DBNull values are corrected by serializers that inherit from InsObjectDataContractSerializer
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' With EmitDefaultValue False, a Nothing member is not written, so blank text such as "  "
        ' is dropped from the output. OnSerializedMethod then sets it to String.Empty, which means
        ' whitespace-only text does not survive a serialization pass.
        If (String.IsNullOrWhiteSpace(m_ComboText)) Then m_ComboText = Nothing
    End Sub

    '//This method is called after serialization. This method corrects Nothing placeholders back.
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If (m_ComboText Is Nothing) Then
            m_ComboText = String.Empty
        End If

    End Sub

    '//This method is called after deserialization. This method corrects Nothing placeholders back.
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' If ComboText is absent from the input, the field is left Nothing; this gives callers
        ' String.Empty instead.
        If (m_ComboText Is Nothing) Then
            m_ComboText = String.Empty
        End If

    End Sub

#End Region

End Class
End Namespace
