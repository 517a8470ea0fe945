' Links a stored XSL map to a version, an interface code and subcode, an interface type and an
' active flag. The map is referenced through InterfaceXSLMapsId, while the DataTable attribute
' names interfacexslmapsversion_id as the key column. Every setter goes through SetFieldValue. The
' two code strings follow the same serialization rule as the sibling objects: blank is omitted
' when written and restored to an empty string after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.ErrorHandling

Namespace Objects.Processes
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "InterfaceXSLMapsVersion", "interfacexslmapsversion_id", {"interfacexslmapsversion_id"})>
Public Class InterfaceXSLMapsVersion
    Inherits InsObject

    ''' <summary>
    ''' Uses the same column name as the key of InterfaceXSLMaps, so it holds that map's id.
    ''' </summary>
    <DataField("interfacexslmaps_id")>
    <DataMember(Name:="InterfaceXSLMapsId", EmitDefaultValue:=False)>
    Protected m_InterfaceXSLMapsId As Integer

    ''' <summary>
    ''' With EmitDefaultValue False, a VersionId of 0 is omitted on the wire and reads back as 0,
    ''' the Integer default, so the value still survives the round trip.
    ''' </summary>
    <DataField("version_id")>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Protected m_VersionId As Integer

    <DataField("interfacecode")>
    <DataMember(Name:="InterfaceCode", EmitDefaultValue:=False)>
    Protected m_InterfaceCode As String

    <DataField("interfacesubcode")>
    <DataMember(Name:="InterfaceSubCode", EmitDefaultValue:=False)>
    Protected m_InterfaceSubCode As String

    <DataField("interfacetype_id")>
    <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
    Protected m_InterfaceTypeId As Integer

    ''' <summary>
    ''' For the same reason, an Active of False is not written, and because it reads back as the
    ''' Boolean default False, nothing is lost.
    ''' </summary>
    <DataField("active")>
    <DataMember(Name:="Active", EmitDefaultValue:=False)>
    Protected m_Active As Boolean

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

    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_VersionId, value, NameOf(VersionId), True)
        End Set
    End Property

    Public Property InterfaceCode As String
        Get
            Return m_InterfaceCode
        End Get
        Set(value As String)
            Me.SetFieldValue(m_InterfaceCode, value, NameOf(InterfaceCode), True)
        End Set
    End Property

    Public Property InterfaceSubCode As String
        Get
            Return m_InterfaceSubCode
        End Get
        Set(value As String)
            Me.SetFieldValue(m_InterfaceSubCode, value, NameOf(InterfaceSubCode), True)
        End Set
    End Property

    Public Property InterfaceTypeId As Integer
        Get
            Return m_InterfaceTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_InterfaceTypeId, value, NameOf(InterfaceTypeId), True)
        End Set
    End Property

    Public Property Active As Boolean
        Get
            Return m_Active
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(m_Active, value, NameOf(Active), True)
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Code and subcode are handled separately, so a blank subcode is dropped even when the
        ' code is present.
        If String.IsNullOrWhiteSpace(m_InterfaceCode) Then m_InterfaceCode = Nothing
        If String.IsNullOrWhiteSpace(m_InterfaceSubCode) Then m_InterfaceSubCode = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Restores empty strings after writing so a code is never left null in memory.
        If m_InterfaceCode Is Nothing Then m_InterfaceCode = String.Empty
        If m_InterfaceSubCode Is Nothing Then m_InterfaceSubCode = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Codes absent from the incoming data come back null and are made empty here.
        If m_InterfaceCode Is Nothing Then m_InterfaceCode = String.Empty
        If m_InterfaceSubCode Is Nothing Then m_InterfaceSubCode = String.Empty
    End Sub
End Class
End Namespace
