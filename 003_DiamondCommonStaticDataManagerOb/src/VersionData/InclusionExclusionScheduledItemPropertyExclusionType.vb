' Represents an inclusion/exclusion scheduled item property exclusion type as a version object
' with a single integer id. The three constructors hand their arguments straight to
' GenericVersionObject. The override fills the id from
' inclusionexclusionscheduleditempropertyexclusiontype_id when a row is read. The private field is
' the serialized state, exposed in the data contract under the property's name.
Namespace VersionData
    
    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionScheduledItemPropertyExclusionType : Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' Both serializers write this field directly, so no setter logic runs during
        ''' deserialization.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionScheduledItemPropertyExclusionTypeId")> _
         Private m_InclusionExclusionScheduledItemPropertyExclusionTypeId As Integer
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
            ' The DataRowView path adds nothing beyond the base constructor.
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
            ' The cell is narrowed to Integer under VB rules. A Decimal 2.5 rounds to 2, and
            ' DBNull or a missing column throws instead of giving 0.
            InclusionExclusionScheduledItemPropertyExclusionTypeId = dr("inclusionexclusionscheduleditempropertyexclusiontype_id")
        End Sub

        Public Property InclusionExclusionScheduledItemPropertyExclusionTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionScheduledItemPropertyExclusionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionScheduledItemPropertyExclusionTypeId = Value
            End Set
        End Property
    End Class
End Namespace
