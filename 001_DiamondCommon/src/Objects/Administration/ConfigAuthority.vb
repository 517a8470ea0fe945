' Represents one AuthorityConfig row, keyed by authority_id, together with a collection of
' ConfigAuthorityCoverageCodeLink children. The Children property builds a registry on top of the
' base class's children on first use. It registers the collection under the name
' CoverageCodeLinks, so a holder of the registry can get and set it by name. KnownType lets the
' data contract serializer accept link objects inside the collection.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports Diamond.Common.Attributes

Namespace Objects.Administration

<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "AuthorityConfig", "authority_id", "authority_id")> _
<DataFieldMissing("added_date", "pcadded_date")> _
<KnownType(GetType(ConfigAuthorityCoverageCodeLink))> _
Partial Public Class ConfigAuthority
    Inherits InsTableObject

    ''' <summary>
    ''' CoverageCodeLinks is not created here, so it stays Nothing until it is assigned or
    ''' deserialized.
    ''' </summary>
    Public Sub New()
        m_Description = String.Empty
        m_GroupDescription = String.Empty
    End Sub

    <DataField("authority_id")>
    <DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> _
    Protected m_AuthorityId As Integer
    Public Property AuthorityId As Integer
        Get
            Return m_AuthorityId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_AuthorityId, value, "AuthorityId", True)
        End Set
    End Property
    <DataField("authoritygroup_id")>
    <DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)> _
    Protected m_AuthorityGroupId As Integer
    Public Property AuthorityGroupId As Integer
        Get
            Return m_AuthorityGroupId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_AuthorityGroupId, value, "AuthorityGroupId", True)
        End Set
    End Property
    ''' <summary>
    ''' NonSerialized keeps the registry out of binary serialization. A copied object starts with
    ''' m_Children as Nothing, and the getter rebuilds it when first read.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of ConfigAuthority)
    Public Overrides ReadOnly Property Children As Children
        Get
            ' The registry is built once per instance, on first read, and later reads return the
            ' same instance.
            If (m_Children Is Nothing) Then
                m_Children = New Children(Of ConfigAuthority)(MyBase.Children)
                ' The lambdas route registry reads and writes through the public property, so a
                ' write made through the registry goes through SetFieldValue2 just like a direct
                ' assignment.
                m_Children.Add(Of InsCollection(Of ConfigAuthorityCoverageCodeLink))("CoverageCodeLinks", Function(x) x.CoverageCodeLinks, Sub(x, y) x.CoverageCodeLinks = y)
            End If
            Return m_Children
        End Get
    End Property
    Public Property CoverageCodeLinks As InsCollection(Of ConfigAuthorityCoverageCodeLink)
        Get
            Return m_CoverageCodeLinks
        End Get
        Set(value As InsCollection(Of ConfigAuthorityCoverageCodeLink))
            SetFieldValue2(Of InsCollection(Of ConfigAuthorityCoverageCodeLink))(m_CoverageCodeLinks, value, "CoverageCodeLinks", True)
        End Set
    End Property
    <DataField("description")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property
    <DataField("authoritygroup_description", True)>
    <DataMember(Name:="GroupDescription", EmitDefaultValue:=False)> _
    Protected m_GroupDescription As String
    Public Property GroupDescription As String
        Get
            Return m_GroupDescription
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_GroupDescription, value, "GroupDescription", True)
        End Set
    End Property
    <DataField("amountflag")>
    <DataMember(Name:="AmountFlag", EmitDefaultValue:=False)> _
    Protected m_AmountFlag As Boolean
    Public Property AmountFlag As Boolean
        Get
            Return m_AmountFlag
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_AmountFlag, value, "AmountFlag", True)
        End Set
    End Property
    <DataField("enabled")>
    <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
    Protected m_Enabled As Boolean
    ''' <summary>
    ''' This backing field has a DataMember but no DataField. It travels in the contract as
    ''' CoverageCodeLinks but maps to no AuthorityConfig column.
    ''' </summary>
    <DataMember(Name:="CoverageCodeLinks", EmitDefaultValue:=False)>
    Private m_CoverageCodeLinks As InsCollection(Of ConfigAuthorityCoverageCodeLink)
    Public Property Enabled As Boolean
        Get
            Return m_Enabled
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Enabled, value, "Enabled", True)
        End Set
    End Property
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Both descriptions become Nothing before serializing when blank, and OnSerializedMethod
        ' turns them back into empty strings. A whitespace-only value such as " " therefore ends
        ' up empty on this object.
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
        If (String.IsNullOrWhiteSpace(m_GroupDescription)) Then m_GroupDescription = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        If (m_Description Is Nothing) Then m_Description = String.Empty
        If (m_GroupDescription Is Nothing) Then m_GroupDescription = String.Empty
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Deserialization bypasses Sub New, so this hook restores the empty strings.
        ' m_CoverageCodeLinks is left alone and stays Nothing if the payload had no links.
        If (m_Description Is Nothing) Then m_Description = String.Empty
        If (m_GroupDescription Is Nothing) Then m_GroupDescription = String.Empty
    End Sub

End Class

End Namespace
