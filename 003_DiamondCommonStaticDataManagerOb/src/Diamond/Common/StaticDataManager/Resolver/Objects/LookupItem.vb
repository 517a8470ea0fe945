' Defines the serializable setup records for a static data resolver. A LookupItem names a field, a
' ManagerType, a static data collection and an XML field name, and owns lists of LookupSubItem and
' SiblingKey entries, while ResolverConfig groups LookupItems in lists keyed by ManagerType.
' Scalar fields carry a DataField column name plus a DataMember wire name. The child collections
' and the dictionary carry only DataMember, so they travel through serialization but are not
' mapped to a column. Their getters create an empty collection on first read.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager.Resolver.Objects
    ''' <summary>
    ''' KnownType lets a data contract serializer accept the LookupSubItem objects held in Subitems.
    ''' The DataTable attribute names the table and id column for this record, and each DataField
    ''' below names the column its field maps to.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Runtime.Serialization.KnownType(GetType(LookupSubItem))> <Attributes.DataTable("connection_company", "StaticDataResolverLookupItem", "staticdataresolverlookupitem_id", "staticdataresolverlookupitem_id")> _
    Public Class LookupItem
        Inherits InsObject

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Class Members"

        ''' <summary>
        ''' Key of the record; LookupSubItem and SiblingKey declare the same column name,
        ''' staticdataresolverlookupitem_id, for their own LookupItemId.
        ''' </summary>
        <Attributes.DataField("staticdataresolverlookupitem_id"), Runtime.Serialization.DataMember(Name:="LookupItemId")> _
        Private m_LookupItemId As Integer
        <Attributes.DataField("fieldname"), Runtime.Serialization.DataMember(Name:="FieldName")> _
        Private m_FieldName As String
        ''' <summary>
        ''' Stored on each item separately from the ManagerType key under which ResolverConfig files
        ''' items in lists, and ResolverConfig does not compare the two.
        ''' </summary>
        <Attributes.DataField("managertype"), Runtime.Serialization.DataMember(Name:="ManagerType")> _
        Private m_ManagerType As ManagerType
        <Attributes.DataField("staticdatacollection_name"), Runtime.Serialization.DataMember(Name:="StaticDataCollectionName")> _
        Private m_StaticDataCollectionName As String
        <Attributes.DataField("xml_fieldname"), Runtime.Serialization.DataMember(Name:="XMLFieldName")> _
        Private m_XMLFieldName As String
        ''' <summary>
        ''' Held as a NonstaticCategory value rather than an Integer, even though its field,
        ''' property and wire names all end in Id.
        ''' </summary>
        <Attributes.DataField("nonstatic_category"), Runtime.Serialization.DataMember(Name:="NonstaticCategoryId")> _
        Private m_NonstaticCategoryId As NonstaticCategory
        ''' <summary>
        ''' With no DataField, the column mapping leaves this field alone and it is carried only by
        ''' serialization; the same holds for m_SiblingKeys.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="SubItems")> _
        Private m_Subitems As InsCollection(Of LookupSubItem)
        <Runtime.Serialization.DataMember(Name:="SiblingKeys")> _
        Private m_SiblingKeys As InsCollection(Of SiblingKey)

#End Region

#Region "Class Properties"

        Public Property LookupItemId() As Integer
            Get
                Return m_LookupItemId
            End Get
            Set(ByVal value As Integer)
                m_LookupItemId = value
            End Set
        End Property

        Public Property FieldName() As String
            Get
                Return m_FieldName
            End Get
            Set(ByVal value As String)
                m_FieldName = value
            End Set
        End Property

        Public Property ManagerType() As ManagerType
            Get
                Return m_ManagerType
            End Get
            Set(ByVal value As ManagerType)
                m_ManagerType = value
            End Set
        End Property

        Public Property StaticDataCollectionName() As String
            Get
                Return m_StaticDataCollectionName
            End Get
            Set(ByVal value As String)
                m_StaticDataCollectionName = value
            End Set
        End Property

        Public Property XMLFieldName() As String
            Get
                Return m_XMLFieldName
            End Get
            Set(ByVal value As String)
                m_XMLFieldName = value
            End Set
        End Property

        Public Property NonstaticCategoryId() As NonstaticCategory
            Get
                Return m_NonstaticCategoryId
            End Get
            Set(ByVal value As NonstaticCategory)
                m_NonstaticCategoryId = value
            End Set
        End Property

        ''' <summary>
        ''' The getter builds an empty collection when the field is Nothing, so a read never returns
        ''' Nothing. That covers a new object, a set to Nothing, or a data contract load that skips
        ''' constructors and leaves the member absent, and callers can Add straight away; the setter
        ''' keeps whatever reference it is given.
        ''' </summary>
        Public Property Subitems() As InsCollection(Of LookupSubItem)
            Get
                If m_Subitems Is Nothing Then
                    m_Subitems = New InsCollection(Of LookupSubItem)
                End If
                Return m_Subitems
            End Get
            Set(ByVal value As InsCollection(Of LookupSubItem))
                m_Subitems = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy pattern as Subitems: the first read after construction, deserialization or
        ''' assigning Nothing stores and returns a fresh empty InsCollection.
        ''' </summary>
        Public Property SiblingKeys() As InsCollection(Of SiblingKey)
            Get
                If (m_SiblingKeys Is Nothing) Then
                    m_SiblingKeys = New InsCollection(Of SiblingKey)()
                End If
                Return m_SiblingKeys
            End Get
            Set(ByVal value As InsCollection(Of SiblingKey))
                m_SiblingKeys = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' One field entry of a LookupItem, with an optional XML name; LookupItemId uses the same
    ''' column name as the parent's key, and LookupSubItemNum numbers entries under it.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LookupSubItem
        Inherits InsObject

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Leaves LookupItemId and LookupSubItemNum at 0; when xmlName is omitted, XMLName takes
        ''' the parameter's default instead of staying Nothing.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, Optional xmlName As String = "")
            MyBase.New()
            Me.FieldName = fieldName
            Me.XMLName = xmlName
        End Sub
#End Region

#Region "Class Members"

        <Attributes.DataField("staticdataresolverlookupitem_id"), Runtime.Serialization.DataMember(Name:="LookupItemId")> _
        Private m_LookupItemId As Integer
        ''' <summary>
        ''' Nothing in this class assigns or orders this number, so it stays 0 until a caller sets
        ''' it.
        ''' </summary>
        <Attributes.DataField("staticdataresolverlookupsubitem_num"), Runtime.Serialization.DataMember(Name:="LookupSubItemNum")> _
        Private m_LookupSubItemNum As Integer
        <Attributes.DataField("fieldname"), Runtime.Serialization.DataMember(Name:="FieldName")> _
        Private m_FieldName As String
        <Attributes.DataField("xml_name"), Runtime.Serialization.DataMember(Name:="XMLName")> _
        Private m_XMLName As String

#End Region

#Region "Class Properties"


        Public Property LookupItemId() As Integer
            Get
                Return m_LookupItemId
            End Get
            Set(ByVal value As Integer)
                m_LookupItemId = value
            End Set
        End Property

        Public Property LookupSubItemNum() As Integer
            Get
                Return m_LookupSubItemNum
            End Get
            Set(ByVal value As Integer)
                m_LookupSubItemNum = value
            End Set
        End Property

        Public Property FieldName() As String
            Get
                Return m_FieldName
            End Get
            Set(ByVal value As String)
                m_FieldName = value
            End Set
        End Property

        Public Property XMLName() As String
            Get
                Return m_XMLName
            End Get
            Set(ByVal value As String)
                m_XMLName = value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' KnownType(LookupItem) lets the serializer read the LookupItem values inside the dictionary's
    ''' lists.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Runtime.Serialization.KnownType(GetType(LookupItem))> _
    Public Class ResolverConfig
        Inherits InsObject

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Class Members"

        <Runtime.Serialization.DataMember(Name:="LookupItems")> _
        Private m_LookupItems As Dictionary(Of ManagerType, List(Of LookupItem))

#End Region

#Region "Class Properties"

        ''' <summary>
        ''' The dictionary is created lazily on first read. Indexing a ManagerType that has no entry
        ''' throws KeyNotFoundException, so readers should use TryGetValue or ContainsKey; a stored
        ''' entry may still be Nothing or an empty list if a caller put one there.
        ''' </summary>
        Public Property LookupItems() As Dictionary(Of ManagerType, List(Of LookupItem))
            Get
                If m_LookupItems Is Nothing Then m_LookupItems = New Dictionary(Of ManagerType, List(Of LookupItem))
                Return m_LookupItems
            End Get
            Set(ByVal value As Dictionary(Of ManagerType, List(Of LookupItem)))
                m_LookupItems = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' One field name in a LookupItem's SiblingKeys list, numbered by SiblingKeyNum under the same
    ''' lookup item id column.
    ''' </summary>
    <Serializable()> <Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Runtime.Serialization.KnownType(GetType(SiblingKey))> _
    Public Class SiblingKey
        Inherits InsObject

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Only FieldName is set here; LookupItemId and SiblingKeyNum stay 0 until assigned.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal dataTableKeyField As String)
            MyBase.New()
            Me.FieldName = fieldName

        End Sub
#End Region

#Region "Class Members"
        <Attributes.DataField("staticdataresolverlookupitem_id"), Runtime.Serialization.DataMember(Name:="LookupItemId")> _
        Private m_LookupItemId As Integer
        <Attributes.DataField("staticdataresolversiblingkey_num"), Runtime.Serialization.DataMember(Name:="SiblingKeyNum")> _
        Private m_SiblingKeyNum As Integer
        <Attributes.DataField("fieldname"), Runtime.Serialization.DataMember(Name:="FieldName")> _
        Private m_FieldName As String

#End Region

#Region "Class Properties"

        Public Property LookupItemId() As Integer
            Get
                Return m_LookupItemId
            End Get
            Set(ByVal value As Integer)
                m_LookupItemId = value
            End Set
        End Property

        Public Property SiblingKeyNum() As Integer
            Get
                Return m_SiblingKeyNum
            End Get
            Set(ByVal value As Integer)
                m_SiblingKeyNum = value
            End Set
        End Property

        Public Property FieldName() As String
            Get
                Return m_FieldName
            End Get
            Set(ByVal value As String)
                m_FieldName = value
            End Set
        End Property

#End Region

    End Class

End Namespace
