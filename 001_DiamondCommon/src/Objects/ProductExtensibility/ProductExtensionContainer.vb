' Describes one generated code container as a row of the ProductExtensionContainer table, plus
' child collections carried only through data-contract serialization. Scalar fields have a
' DataField column name for the table mapping and a DataMember for serialization. Methods,
' members, nested containers, import statements, attributes, FileOptions and ContainerType have no
' DataField and so have no column. Each collection property creates an empty collection on first
' read, so building code can add to it without checks. A collection that was never read or set
' stays Nothing and is left out of the serialized form.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Enums.ProductExtension

Imports System
Imports System.Runtime.Serialization

Namespace Objects.ProductExtensibility

    ''' <summary>
    ''' Represents a Namespace, Class, Interface, Module or data structure.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "ProductExtensionContainer", "", New String() {"productextensioncontainer_id"})> _
    Partial Public Class ProductExtensionContainer
        Inherits InsObject

        ''' <summary>
        ''' Key column named in the DataTable attribute; ProductExtensionAssemblyId ties the row to
        ''' its assembly.
        ''' </summary>
        <DataField("productextensioncontainer_id"), DataMember(EmitDefaultValue:=False)> Public ProductExtensionContainerId As Integer
        <DataField("productextensionassembly_id"), DataMember(EmitDefaultValue:=False)> Public ProductExtensionAssemblyId As Integer
        ''' <summary>
        ''' Name, DataType, BaseType and Interfaces start as empty strings rather than Nothing;
        ''' ToString returns Name.
        ''' </summary>
        <DataField("name"), DataMember(EmitDefaultValue:=False)> Public Name As String = ""
        <DataField("data_type"), DataMember(EmitDefaultValue:=False)> Public DataType As String = ""
        ''' <summary>
        ''' Has no DataField, so it is kept only through serialization; its keys use the
        ''' dictionary's default case-sensitive string comparison.
        ''' </summary>
        <DataMember(Name:="FileOptions", EmitDefaultValue:=False)> Private m_FileOptions As Dictionary(Of String, Boolean) = Nothing
        <DataField("base_type"), DataMember(EmitDefaultValue:=False)> Public BaseType As String = ""
        ''' <summary>
        ''' Comma-separated text read by GetInterfaces; the empty-string default lets GetInterfaces
        ''' call Trim on a new object.
        ''' </summary>
        <DataField("interfaces"), DataMember(EmitDefaultValue:=False)>
        Public Interfaces As String = ""

        ''' <summary>
        ''' Bound to the same productextensioncontainertype_id column as ContainerTypeId.
        ''' </summary>
        <DataField("productextensioncontainertype_id"), DataMember(EmitDefaultValue:=False)> Public ProductExtensionContainerTypeId As Integer

        ''' <summary>
        ''' Object form of the container type, with no column, so it travels only through
        ''' serialization.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public ContainerType As ProductExtensionContainerType
        <DataField("productextensioncontainertype_id"), DataMember(EmitDefaultValue:=False)> Public ContainerTypeId As Integer

        ''' <summary>
        ''' Holds the id of another container row; the in-memory children of this container are held
        ''' separately in Containers.
        ''' </summary>
        <DataField("parent_productextensioncontainer_id"), DataMember(EmitDefaultValue:=False)> Public ParentContainerId As Integer

        <DataField("name_space"), DataMember(EmitDefaultValue:=False)> Public ContainerNamespace As String

        <DataField("modifiers"), DataMember(EmitDefaultValue:=False)> Public Modifiers As String

        <DataField("comments"), DataMember(EmitDefaultValue:=False)> Public Comments As String
        <DataField("container_file_name"), DataMember(EmitDefaultValue:=False)> Public FileName As String

        ''' <summary>
        ''' DataMember sits on the backing fields rather than the properties, so serialization sees
        ''' Nothing for an untouched collection and, with EmitDefaultValue off, omits it.
        ''' </summary>
        <DataMember(Name:="Methods", EmitDefaultValue:=False)> Private m_Methods As InsCollection(Of ProductExtensionMethod)
        <DataMember(Name:="Members", EmitDefaultValue:=False)> Private m_Members As InsCollection(Of ProductExtensionMember)
        <DataMember(Name:="Containers", EmitDefaultValue:=False)> Private m_Containers As InsCollection(Of ProductExtensionContainer)
        <DataMember(Name:="ImportStatements", EmitDefaultValue:=False)> Private m_ImportStatements As InsCollection(Of ProductExtensionImport)
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)> Private m_Attributes As InsCollection(Of ProductExtensionAttribute)

        ''' <summary>
        ''' Methods and Attributes are reset to Nothing here, and the other collection fields also
        ''' start as Nothing, so every collection is created by its property on first read.
        ''' </summary>
        Public Sub New()
            m_Methods = Nothing
            m_Attributes = Nothing
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function

        Public Property Methods() As InsCollection(Of ProductExtensionMethod)
            Get
                ' The setter accepts Nothing; the next read then replaces it with a new empty
                ' collection. Members, Containers, ImportStatements, Attributes and FileOptions
                ' follow the same pattern.
                If m_Methods Is Nothing Then m_Methods = New InsCollection(Of ProductExtensionMethod)
                Return m_Methods
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionMethod))
                m_Methods = Value
            End Set
        End Property

        Public Property Members() As InsCollection(Of ProductExtensionMember)
            Get
                If m_Members Is Nothing Then m_Members = New InsCollection(Of ProductExtensionMember)
                Return m_Members
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionMember))
                m_Members = Value
            End Set
        End Property

        Public Property Containers() As InsCollection(Of ProductExtensionContainer)
            Get
                If m_Containers Is Nothing Then m_Containers = New InsCollection(Of ProductExtensionContainer)
                Return m_Containers
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionContainer))
                m_Containers = Value
            End Set
        End Property

        Public Property ImportStatements() As InsCollection(Of ProductExtensionImport)
            Get
                If m_ImportStatements Is Nothing Then m_ImportStatements = New InsCollection(Of ProductExtensionImport)
                Return m_ImportStatements
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionImport))
                m_ImportStatements = Value
            End Set
        End Property

        Public Property Attributes() As InsCollection(Of ProductExtensionAttribute)
            Get
                If m_Attributes Is Nothing Then m_Attributes = New InsCollection(Of ProductExtensionAttribute)
                Return m_Attributes
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionAttribute))
                m_Attributes = Value
            End Set
        End Property

        Public Property FileOptions As Dictionary(Of String, Boolean)
            Get
                If m_FileOptions Is Nothing Then m_FileOptions = New Dictionary(Of String, Boolean)
                Return m_FileOptions
            End Get
            Set(ByVal Value As Dictionary(Of String, Boolean))
                m_FileOptions = Value
            End Set
        End Property

        ''' <summary>
        ''' Requires Interfaces not to be Nothing, since it is trimmed directly.
        ''' </summary>
        Public Function GetInterfaces() As String()
            ' Pieces are split on commas but not trimmed, so "IA, IB" gives "IA" and " IB", and
            ' "IA," gives "IA" and an empty string.
            Dim l = Interfaces.Trim.Split({","c})
            ' Blank or whitespace-only Interfaces splits into one empty piece, which becomes an
            ' empty array instead of a one-element array.
            If l.SafeCount = 0 OrElse (l.SafeCount = 1 AndAlso String.IsNullOrEmpty(l(0).Trim)) Then Return {}
            Return l
        End Function

    End Class
End Namespace
