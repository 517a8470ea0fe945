' Represents an inclusion/exclusion scheduled item type as a version object with three integer
' ids: its own id, a category type id and a form id. Every constructor only calls
' GenericVersionObject. The override reads three columns in a fixed order and writes each through
' its property. Each private field is serialized under the name of its property.
Namespace VersionData
    <Serializable(), _
      Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionScheduledItemType : Inherits GenericVersionObject
#Region " Protected Data Members "
        ''' <summary>
        ''' This is the record's own id and the first value taken from the row.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionScheduledItemTypeId")> _
        Private m_InclusionExclusionScheduledItemTypeId As Integer

        ''' <summary>
        ''' The category id is stored as given and is not validated in this class.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCategoryTypeId")> _
        Private m_InclusionExclusionCategoryTypeId As Integer

        ''' <summary>
        ''' The form id is read from the form_id column and is also kept as a bare integer.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="FormId")> _
        Private m_FormId As Integer
#End Region


#Region "New"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default empty constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New()
            MyBase.New()
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to contructor accepting a DataRowView
        ''' </summary>
        ''' <param name="drv">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to constructor accepting DataRow
        ''' </summary>
        ''' <param name="dr">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Each read converts the Object cell to Integer, so a value such as "8" gives 8, and
            ' DBNull throws.
            InclusionExclusionScheduledItemTypeId = dr("inclusionexclusionscheduleditemtype_id")
            InclusionExclusionCategoryTypeId = dr("inclusionexclusioncategorytype_id")
            ' This is read last. If an earlier conversion throws, FormId keeps its previous value,
            ' for example 0 on a new instance, while the ids before the failure are already
            ' updated.
            FormId = dr("form_id")
        End Sub

        Public Property InclusionExclusionScheduledItemTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionScheduledItemTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionScheduledItemTypeId = Value
            End Set
        End Property
        Public Property InclusionExclusionCategoryTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionCategoryTypeId = Value
            End Set
        End Property
        Public Property FormId() As Integer
            Get
                Return Me.m_FormId
            End Get
            Set(ByVal Value As Integer)
                Me.m_FormId = Value
            End Set
        End Property

    End Class
End Namespace
