' Describes one column of a generic list: the data property it binds to, its header text, its
' width and whether it fills spare space, each kept as a data-contract member. Setters pass each
' change, with the property name and True, to the inherited SetFieldValue. Three serialization
' callbacks work as a set: blank strings become Nothing just before writing so they are left out,
' then both strings are set to empty after writing and after reading, so callers see empty rather
' than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects

<Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class GenericListColumn
    Inherits InsObject

#Region " Constructors "

    ''' <summary>
    ''' Sets no values, so ColumnWidth stays at 100 and ColumnFill at True from the field
    ''' initializers.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Assigns through the properties rather than the fields, so each of the four values passes
    ''' through SetFieldValue.
    ''' </summary>
    Sub New(ByVal dataPropertyName As String, ByVal header As String, ByVal width As Integer, ByVal fill As Boolean)
        MyBase.New()

        Me.DataPropertyName = dataPropertyName
        Me.ColumnHeader = header
        Me.ColumnWidth = width
        Me.ColumnFill = fill
    End Sub

#End Region

#Region " Properties "

    <DataMember(Name:="DataPropertyName", EmitDefaultValue:=False)> _
    Private m_DataPropertyName As String
    Public Property DataPropertyName() As String
        Get
            Return m_DataPropertyName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DataPropertyName, value, "DataPropertyName", True)
        End Set
    End Property

    <DataMember(Name:="ColumnHeader", EmitDefaultValue:=False)> _
    Private m_ColumnHeader As String
    Public Property ColumnHeader() As String
        Get
            Return m_ColumnHeader
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ColumnHeader, value, "ColumnHeader", True)
        End Set
    End Property

    ''' <summary>
    ''' EmitDefaultValue is True here, so a width of 0 is still written out; deserialization does
    ''' not rerun the field initializer, so the written value is what restores the width.
    ''' </summary>
    <DataMember(Name:="ColumnWidth", EmitDefaultValue:=True)> _
    Private m_ColumnWidth As Integer = 100
    Public Property ColumnWidth() As Integer
        Get
            Return m_ColumnWidth
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ColumnWidth, value, "ColumnWidth", True)
        End Set
    End Property

    <DataMember(Name:="ColumnFill", EmitDefaultValue:=True)> _
    Private m_ColumnFill As Boolean = True
    Public Property ColumnFill() As Boolean
        Get
            Return m_ColumnFill
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ColumnFill, value, "ColumnFill", True)
        End Set
    End Property

#End Region

#Region " Serialization "

    ''' <summary>
    ''' A whitespace-only string, such as three spaces, is set to Nothing here so that
    ''' EmitDefaultValue False drops it from the output; OnSerializedMethod then turns it into an
    ''' empty string, not back into the spaces.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Ensures the correct treatment of strings during serialization
        If (String.IsNullOrWhiteSpace(m_DataPropertyName)) Then m_DataPropertyName = Nothing
        If (String.IsNullOrWhiteSpace(m_ColumnHeader)) Then m_ColumnHeader = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Ensures the correct treatment of strings during serialization
        If (m_DataPropertyName Is Nothing) Then m_DataPropertyName = String.Empty
        If (m_ColumnHeader Is Nothing) Then m_ColumnHeader = String.Empty
    End Sub

    ''' <summary>
    ''' A member absent from the input leaves its field at Nothing, so both strings are reset to
    ''' empty here.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Ensures the correct treatment of strings during serialization
        If (m_DataPropertyName Is Nothing) Then m_DataPropertyName = String.Empty
        If (m_ColumnHeader Is Nothing) Then m_ColumnHeader = String.Empty
    End Sub

#End Region

End Class

End Namespace
