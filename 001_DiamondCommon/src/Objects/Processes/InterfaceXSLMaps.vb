' Holds one stored XSL map: a description, compiled and full XSL text, a full map and the map
' date, keyed on its own id column as the DataTable attribute declares. Setters all route through
' the inherited SetFieldValue. The three serialization callbacks apply one rule to all four
' strings and the date. Before writing, blank strings become null and an empty date is moved to
' its nothing state so they are omitted. After writing and after reading, those are turned back
' into empty strings and an empty date, so code using the object does not see null here.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.ErrorHandling

Namespace Objects.Processes
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "InterfaceXSLMaps", "interfacexslmaps_id", {"interfacexslmaps_id"})>
Public Class InterfaceXSLMaps
    Inherits InsTableObject

    <DataField("interfacexslmaps_id")>
    <DataMember(Name:="InterfaceXSLMapsId", EmitDefaultValue:=False)>
    Protected m_InterfaceXSLMapsId As Integer

    <DataField("xsl_dscr")>
    <DataMember(Name:="XslDscr", EmitDefaultValue:=False)>
    Protected m_XslDscr As String

    <DataField("compiled_xsl")>
    <DataMember(Name:="CompiledXSL", EmitDefaultValue:=False)>
    Protected m_CompiledXSL As String

    <DataField("full_xsl")>
    <DataMember(Name:="FullXSL", EmitDefaultValue:=False)>
    Protected m_FullXSL As String

    <DataField("full_map")>
    <DataMember(Name:="FullMap", EmitDefaultValue:=False)>
    Protected m_FullMap As String

    ''' <summary>
    ''' The callbacks call IsEmpty, SetToNothing, IsNothing and SetToEmpty on this value with no
    ''' null check, so it needs to hold an InsDateTime whenever the object is serialized.
    ''' </summary>
    <DataField("map_date")>
    <DataMember(Name:="MapDate", EmitDefaultValue:=False)>
    Protected m_MapDate As InsDateTime

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property InterfaceXSLMapsId As Integer
        Get
            Return m_InterfaceXSLMapsId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_InterfaceXSLMapsId, value, NameOf(InterfaceXSLMapsId), True)
        End Set
    End Property

    Public Property XslDscr As String
        Get
            Return m_XslDscr
        End Get
        Set(value As String)
            Me.SetFieldValue(m_XslDscr, value, NameOf(XslDscr), True)
        End Set
    End Property

    Public Property CompiledXSL As String
        Get
            Return m_CompiledXSL
        End Get
        Set(value As String)
            Me.SetFieldValue(m_CompiledXSL, value, NameOf(CompiledXSL), True)
        End Set
    End Property

    Public Property FullXSL As String
        Get
            Return m_FullXSL
        End Get
        Set(value As String)
            Me.SetFieldValue(m_FullXSL, value, NameOf(FullXSL), True)
        End Set
    End Property

    Public Property FullMap As String
        Get
            Return m_FullMap
        End Get
        Set(value As String)
            Me.SetFieldValue(m_FullMap, value, NameOf(FullMap), True)
        End Set
    End Property

    Public Property MapDate As InsDateTime
        Get
            Return m_MapDate
        End Get
        Set(value As InsDateTime)
            Me.SetFieldValue(m_MapDate, value, NameOf(MapDate), True)
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Each string is checked on its own; for example an XslDscr of " " and a FullXSL of "<a/>"
        ' send FullXSL only.
        If String.IsNullOrWhiteSpace(m_XslDscr) Then m_XslDscr = Nothing
        If String.IsNullOrWhiteSpace(m_CompiledXSL) Then m_CompiledXSL = Nothing
        If String.IsNullOrWhiteSpace(m_FullXSL) Then m_FullXSL = Nothing
        If String.IsNullOrWhiteSpace(m_FullMap) Then m_FullMap = Nothing
        ' Empty and nothing are separate states of InsDateTime; only the nothing state is treated
        ' like the null strings above.
        If m_MapDate.IsEmpty() Then m_MapDate.SetToNothing()
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_XslDscr Is Nothing Then m_XslDscr = String.Empty
        If m_CompiledXSL Is Nothing Then m_CompiledXSL = String.Empty
        If m_FullXSL Is Nothing Then m_FullXSL = String.Empty
        If m_FullMap Is Nothing Then m_FullMap = String.Empty
        ' Reverses only the nothing state, returning the date to empty as it was before writing.
        If m_MapDate.IsNothing() Then m_MapDate.SetToEmpty()
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Any of these members may be absent from the data read in; each one that comes back null
        ' is filled in as empty.
        If m_XslDscr Is Nothing Then m_XslDscr = String.Empty
        If m_CompiledXSL Is Nothing Then m_CompiledXSL = String.Empty
        If m_FullXSL Is Nothing Then m_FullXSL = String.Empty
        If m_FullMap Is Nothing Then m_FullMap = String.Empty
        If m_MapDate.IsNothing() Then m_MapDate.SetToEmpty()
    End Sub
End Class
End Namespace
