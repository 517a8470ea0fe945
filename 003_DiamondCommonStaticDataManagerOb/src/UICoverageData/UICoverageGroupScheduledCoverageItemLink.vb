' Carries one row pairing a coverage group type id with a scheduled coverage item type id for a
' version. The row also holds the item's category, data type, master coverage type, table position
' and an auditable flag. The DataRow constructors pass the row to the UICoverageObjectBase
' constructor, and the LoadObjectSpecificFromDataRow override fills the eight properties from
' columns. ToString prints only the two pairing ids. With Option Strict Off, six columns are
' assigned from Object by implicit conversion, while tableorder and is_auditable go through
' Convert.
Option Strict Off

Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable(), _
   DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class UICoverageGroupScheduledCoverageItemLink
        Inherits UICoverageObjectBase

        <DataMember(Name:="VersionId")> _
        Private m_VersionId As Integer
        <DataMember(Name:="UICoverageGroupTypeId")> _
        Private m_UICoverageGroupTypeId As Integer
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeId")> _
        Private m_UICoverageScheduledCoverageItemTypeId As Integer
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

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' Passes the row to the UICoverageObjectBase constructor instead of calling a loader
        ''' itself, the same pattern UIConfig uses.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub 'New

        ''' <summary>
        ''' Each implicit conversion from Object uses the runtime conversion helpers, so a DBNull
        ''' value throws InvalidCastException, just as Convert.ToInt32 and Convert.ToBoolean do for
        ''' the last two columns. A missing column throws from the indexer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            VersionId = dr("version_id")
            ' The mixed-case column name still resolves, because DataTable column lookup falls
            ' back to a case-insensitive match when no exact match exists.
            UICoverageGroupTypeId = dr("uicoverageGrouptype_id")
            UICoverageScheduledCoverageItemTypeId = dr("uicoveragescheduledcoverageitemtype_id")
            UICoverageItemCategoryTypeId = dr("uicoverageitemcategorytype_id")
            UICoverageItemDataTypeId = dr("uicoverageitemdatatype_id")
            UICoverageMasterCoverageTypeId = dr("uicoveragemastercoveragetype_id")
            ' Convert.ToInt32 accepts numeric types and numeric strings. A fractional value rounds
            ' to the nearest integer, with halves going to the even neighbor, so 2.5 becomes 2.
            TableOrder = Convert.ToInt32(dr("tableorder"))
            ' Convert.ToBoolean maps any nonzero number to True and parses "True" or "False"
            ' without regard to case; any other string throws FormatException.
            IsAuditable = Convert.ToBoolean(dr("is_auditable"))
        End Sub 'LoadObjectSpecificFromDataRow

        ''' <summary>
        ''' Formats only the two pairing ids. For example, group type 3 and item type 17 give
        ''' "UICoverageGroupTypeId(3), UICoverageScheduledCoverageItemTypeId(17)". Because the
        ''' version is left out, rows from different versions with the same pair print identically.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return [String].Format("UICoverageGroupTypeId({0}), UICoverageScheduledCoverageItemTypeId({1})", UICoverageGroupTypeId, UICoverageScheduledCoverageItemTypeId)
        End Function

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

        Public Property UICoverageScheduledCoverageItemTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageItemTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageScheduledCoverageItemTypeId = value
            End Set
        End Property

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

        Public Property IsAuditable() As Boolean
            Get
                Return m_IsAuditable
            End Get
            Set(ByVal value As Boolean)
                m_IsAuditable = value
            End Set
        End Property
    End Class
End Namespace
