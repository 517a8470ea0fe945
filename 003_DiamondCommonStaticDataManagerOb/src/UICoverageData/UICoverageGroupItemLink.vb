' Holds one row linking a coverage group type to a coverage item type, along with the version,
' display order, category, data type, master coverage type and an auditable flag. A DataRow or
' DataRowView given to a constructor is passed straight to the base class.
' LoadObjectSpecificFromDataRow is the override that copies the row's columns into the properties.
' Each property is a plain get/set over a private field, and those fields carry DataMember names,
' so the data contract serializer reads and writes them under those names whatever the properties
' are called.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageGroupItemLink
        Inherits UICoverageObjectBase

#Region "Private Instance Variables"
        ''' <summary>
        ''' The DataMember Name, not the field name, is the serialized key: renaming the private
        ''' field leaves the contract alone, but changing Name means data serialized under the old
        ''' name no longer binds to this field.
        ''' </summary>
        <DataMember(Name:="VersionId")> _
        Private m_VersionId As Integer

        <DataMember(Name:="UICoverageGroupTypeId")> _
        Private m_UICoverageGroupTypeId As Integer

        <DataMember(Name:="UICoverageItemTypeId")> _
        Private m_UICoverageItemTypeId As Integer

        <DataMember(Name:="TableOrder")> _
        Private m_TableOrder As Integer

        <DataMember(Name:="UICoverageItemCategoryTypeId")> _
        Private m_UICoverageItemCategoryTypeId As Integer

        <DataMember(Name:="UICoverageItemDataTypeId")> _
        Private m_UICoverageItemDataTypeId As Integer

        <DataMember(Name:="UICoverageMasterCoverageTypeId")> _
        Private m_UICoverageMasterCoverageTypeId As Integer

        <DataMember(Name:="IsAuditable")> _
        Private m_IsAuditable As Boolean
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Both row-based constructors hand the row to the base constructor and do no loading of
        ''' their own in this class.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' Every column read here must exist and be non-null. A missing column name makes the
        ''' DataRow indexer throw ArgumentException, and a DBNull value makes CInt, Convert.ToInt32
        ''' or Convert.ToBoolean throw InvalidCastException, leaving the properties assigned before
        ''' it already set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            VersionId = CInt(dr("version_id"))
            UICoverageGroupTypeId = CInt(dr("uicoverageGrouptype_id"))
            UICoverageItemTypeId = CInt(dr("uicoverageitemtype_id"))
            UICoverageItemCategoryTypeId = CInt(dr("uicoverageitemcategorytype_id"))
            UICoverageItemDataTypeId = CInt(dr("uicoverageitemdatatype_id"))
            UICoverageMasterCoverageTypeId = CInt(dr("uicoveragemastercoveragetype_id"))
            ' Convert.ToInt32, like CInt, rounds a fractional value to the nearest even integer,
            ' so a tableorder of 2.5 becomes 2 and 3.5 becomes 4.
            TableOrder = Convert.ToInt32(dr("tableorder"))
            ' A numeric is_auditable column converts 0 to False and any other number to True; the
            ' strings "True" and "False" are also accepted.
            IsAuditable = Convert.ToBoolean(dr("is_auditable"))
        End Sub

        ''' <summary>
        ''' Shows only the two link keys; group 4 with item 17 prints "UICoverageGroupTypeId(4),
        ''' UICoverageItemTypeId(17)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageGroupTypeId({0}), UICoverageItemTypeId({1})",
                      UICoverageGroupTypeId, UICoverageItemTypeId)
        End Function
#End Region

#Region "Public Properties"
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property UICoverageGroupTypeId() As Integer
            Get
                Return m_UICoverageGroupTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageGroupTypeId = value
            End Set
        End Property

        Public Property UICoverageItemTypeId() As Integer
            Get
                Return m_UICoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Only stored here; nothing in this class sorts or compares by it.
        ''' </summary>
        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property

        Public Property UICoverageItemCategoryTypeId() As Integer
            Get
                Return m_UICoverageItemCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemCategoryTypeId = value
            End Set
        End Property

        Public Property UICoverageItemDataTypeId() As Integer
            Get
                Return m_UICoverageItemDataTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemDataTypeId = value
            End Set
        End Property

        Public Property UICoverageMasterCoverageTypeId() As Integer
            Get
                Return m_UICoverageMasterCoverageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageMasterCoverageTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' False on a new instance until a row or a caller sets it, since Boolean fields start out
        ''' False.
        ''' </summary>
        Public Property IsAuditable() As Boolean
            Get
                Return m_IsAuditable
            End Get
            Set(ByVal value As Boolean)
                m_IsAuditable = value
            End Set
        End Property
#End Region

    End Class
End Namespace
