' Holds an inclusion/exclusion scheduled item position title type as a version object with two
' integer ids: the record's own id and an InclusionExclusionCategoryTypeId. All constructors
' forward to GenericVersionObject. The override reads the two columns in order and stores them
' through the properties. Both private fields are serialized under their property names.
Namespace VersionData
    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionScheduledItemPositionTitleType : Inherits GenericVersionObject
#Region " Protected Data Members "
        ''' <summary>
        ''' This is the record's own id, filled first when a row is loaded.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionScheduledItemPositionTitleTypeId")> _
        Private m_InclusionExclusionScheduledItemPositionTitleTypeId As Integer

        ''' <summary>
        ''' This category id is kept as a plain integer with no check against other data here.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCategoryTypeId")> _
        Private m_InclusionExclusionCategoryTypeId As Integer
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
            ' The value is converted from Object to Integer, so 21 or "21" gives 21, and DBNull
            ' throws.
            InclusionExclusionScheduledItemPositionTitleTypeId = dr("inclusionexclusionscheduleditempositiontitletype_id")
            ' This is reached only if the previous read succeeded. Otherwise the category id keeps
            ' its prior value, 0 on a fresh instance.
            InclusionExclusionCategoryTypeId = dr("inclusionexclusioncategorytype_id")
        End Sub

        Public Property InclusionExclusionScheduledItemPositionTitleTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionScheduledItemPositionTitleTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionScheduledItemPositionTitleTypeId = Value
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

    End Class
End Namespace
