' Holds version numbers and labels for a base layer and a company layer, plus two nested
' AssemblyVersionInfo records, and turns some of them into a display string. Every setter passes
' its field by reference and the property name to the inherited SetFieldValue. Data-contract
' output includes only DataMember fields, and EmitDefaultValue False leaves out Nothing strings,
' zero integers and Nothing references. The serialization callbacks at the end turn blank version
' labels into Nothing before writing and back into empty strings after writing or reading.
' Children exposes the two nested records by name alongside whatever the base class already lists.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "A_DiamondVersion", "", New String() {"version"})>
    Public Class ADiamondVersion
        Inherits InsObject
        ' Constructor
        Public Sub New()

        End Sub
        ' Properties
        <DataField("version")>
        <DataMember(Name:="Version", EmitDefaultValue:=False)>
        Private m_Version As String
        ''' <summary>
        ''' Free-form version text. DisplayVersion puts it first, and a blank value is sent as
        ''' absent.
        ''' </summary>
        Public Property Version() As String
            Get
                Return Me.m_Version
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Version, value, "Version", True)
            End Set
        End Property
        ''' <summary>
        ''' The numeric versions carry DataField names, unlike the UI labels. A value of 0 is the
        ''' Integer default, so it is left out of data-contract output and read back as 0.
        ''' </summary>
        <DataField("majorminor_version")>
        <DataMember(Name:="MajorMinorVersion", EmitDefaultValue:=False)>
        Private m_MajorMinorVersion As Integer
        Public Property MajorMinorVersion() As Integer
            Get
                Return Me.m_MajorMinorVersion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_MajorMinorVersion, value, "MajorMinorVersion", True)
            End Set
        End Property
        ''' <summary>
        ''' This label has only a DataMember attribute and no DataField. CompanyUIVersion below is
        ''' the same.
        ''' </summary>
        <DataMember(Name:="BaseUIVersion", EmitDefaultValue:=False)>
        Private m_BaseUIVersion As String
        Public Property BaseUIVersion() As String
            Get
                Return Me.m_BaseUIVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_BaseUIVersion, value, "BaseUIVersion", True)
            End Set
        End Property
        <DataField("base_version")>
        <DataMember(Name:="BaseVersion", EmitDefaultValue:=False)>
        Private m_BaseVersion As Integer
        Public Property BaseVersion() As Integer
            Get
                Return Me.m_BaseVersion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_BaseVersion, value, "BaseVersion", True)
            End Set
        End Property
        <DataMember(Name:="CompanyUIVersion", EmitDefaultValue:=False)>
        Private m_CompanyUIVersion As String
        Public Property CompanyUIVersion() As String
            Get
                Return Me.m_CompanyUIVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_CompanyUIVersion, value, "CompanyUIVersion", True)
            End Set
        End Property
        <DataField("imp_version")>
        <DataMember(Name:="CompanyVersion", EmitDefaultValue:=False)>
        Private m_CompanyVersion As Integer
        Public Property CompanyVersion() As Integer
            Get
                Return Me.m_CompanyVersion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyVersion, value, "CompanyVersion", True)
            End Set
        End Property
        <DataField("company_number")>
        <DataMember(Name:="CompanyNumber", EmitDefaultValue:=False)>
        Private m_CompanyNumber As Integer
        Public Property CompanyNumber() As Integer
            Get
                Return Me.m_CompanyNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyNumber, value, "CompanyNumber", True)
            End Set
        End Property
        <DataField("iso_version")>
        <DataMember(Name:="IsoVersion", EmitDefaultValue:=False)>
        Private m_IsoVersion As Integer
        Public Property IsoVersion() As Integer
            Get
                Return Me.m_IsoVersion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_IsoVersion, value, "IsoVersion", True)
            End Set
        End Property

        ''' <summary>
        ''' The serialization callbacks do not touch PatchVersion, so Nothing stays Nothing through
        ''' a round trip. DisplayVersion treats Nothing, blank and "0" alike as having no patch.
        ''' </summary>
        <DataField("patch_version")>
        <DataMember(Name:="PatchVersion", EmitDefaultValue:=False)>
        Private m_PatchVersion As String

        Public Property PatchVersion() As String
            Get
                Return m_PatchVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PatchVersion, value, "PatchVersion", True)
            End Set
        End Property
        ''' <summary>
        ''' The callbacks do not normalise this field either. An unset value is Nothing and is
        ''' omitted from output.
        ''' </summary>
        <DataField("database_server_name")>
        <DataMember(Name:="DatabaseServerName", EmitDefaultValue:=False)>
        Private m_DatabaseServerName As String
        Public Property DatabaseServerName() As String
            Get
                Return Me.m_DatabaseServerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DatabaseServerName, value, "DatabaseServerName", True)
            End Set
        End Property
        ''' <summary>
        ''' Nested record, set with the False flag rather than True like the scalar fields. This one
        ''' and the one below are also registered in Children under their property names.
        ''' </summary>
        <DataMember(Name:="BaseBusinessAssemblyVersionInfo", EmitDefaultValue:=False)>
        Private m_BaseBusinessAssemblyVersionInfo As AssemblyVersionInfo
        Public Property BaseBusinessAssemblyVersionInfo() As AssemblyVersionInfo
            Get
                Return Me.m_BaseBusinessAssemblyVersionInfo
            End Get
            Set(ByVal value As AssemblyVersionInfo)
                SetFieldValue(Of AssemblyVersionInfo)(Me.m_BaseBusinessAssemblyVersionInfo, value, "BaseBusinessAssemblyVersionInfo", False)
            End Set
        End Property
        <DataMember(Name:="CompanyBusinessAssemblyVersionInfo", EmitDefaultValue:=False)>
        Private m_CompanyBusinessAssemblyVersionInfo As AssemblyVersionInfo
        Public Property CompanyBusinessAssemblyVersionInfo() As AssemblyVersionInfo
            Get
                Return Me.m_CompanyBusinessAssemblyVersionInfo
            End Get
            Set(ByVal value As AssemblyVersionInfo)
                SetFieldValue(Of AssemblyVersionInfo)(Me.m_CompanyBusinessAssemblyVersionInfo, value, "CompanyBusinessAssemblyVersionInfo", False)
            End Set
        End Property

        ''' <summary>
        ''' Example: Version "5.2", CompanyNumber 3 and PatchVersion "0" give "5.2-3". With
        ''' PatchVersion "4" the result is "5.2-3 SP 4". A Nothing Version adds nothing before the
        ''' dash.
        ''' </summary>
        Public ReadOnly Property DisplayVersion() As String
            Get
                ' The comparison is ordinal and exact, so " 0" (which is not whitespace-only) or
                ' "00" still produces an " SP " suffix.
                If String.IsNullOrWhiteSpace(PatchVersion) OrElse String.Compare(PatchVersion, "0", StringComparison.Ordinal) = 0 Then
                    Return $"{Version}-{CompanyNumber}"
                Else
                    Return $"{Version}-{CompanyNumber} SP {PatchVersion}"
                End If
            End Get
        End Property

        ''' <summary>
        ''' NonSerialized and without DataMember, so no serializer writes this field. After
        ''' deserialization it is Nothing and is rebuilt on first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ADiamondVersion)
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built lazily once per instance. It wraps MyBase.Children so the base entries
                ' stay visible, and later calls return the same cached object.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ADiamondVersion)(MyBase.Children)
                    ' Each Add pairs a name with a getter and a setter lambda over
                    ' ADiamondVersion, so code that holds only the name can read or replace the
                    ' nested record.
                    m_Children.Add(Of AssemblyVersionInfo)("BaseBusinessAssemblyVersionInfo", Function(x) x.BaseBusinessAssemblyVersionInfo, Sub(x, y) x.BaseBusinessAssemblyVersionInfo = y)
                    m_Children.Add(Of AssemblyVersionInfo)("CompanyBusinessAssemblyVersionInfo", Function(x) x.CompanyBusinessAssemblyVersionInfo, Sub(x, y) x.CompanyBusinessAssemblyVersionInfo = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs before writing. It turns empty or whitespace-only labels into Nothing so that
        ''' EmitDefaultValue False omits them; for example, "  " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Version) Then m_Version = Nothing
            If String.IsNullOrWhiteSpace(m_BaseUIVersion) Then m_BaseUIVersion = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyUIVersion) Then m_CompanyUIVersion = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and restores non-null values. A label that held "  " before
        ''' serializing now holds "" rather than its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Version Is Nothing Then m_Version = String.Empty
            If m_BaseUIVersion Is Nothing Then m_BaseUIVersion = String.Empty
            If m_CompanyUIVersion Is Nothing Then m_CompanyUIVersion = String.Empty
        End Sub
        ''' <summary>
        ''' Data-contract deserialization does not run the constructor, so omitted members arrive as
        ''' Nothing. These three are set to empty strings, so reading them after a round trip never
        ''' yields Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Version Is Nothing Then m_Version = String.Empty
            If m_BaseUIVersion Is Nothing Then m_BaseUIVersion = String.Empty
            If m_CompanyUIVersion Is Nothing Then m_CompanyUIVersion = String.Empty
        End Sub

    End Class

End Namespace
