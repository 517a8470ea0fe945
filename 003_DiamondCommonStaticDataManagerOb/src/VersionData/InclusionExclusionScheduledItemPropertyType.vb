' Models an inclusion/exclusion scheduled item property type as a version object holding one
' integer id. The constructors defer to the base class. The type-specific loader reads the id by a
' mixed-case column name through the property. The private field is what both serializers carry,
' named InclusionExclusionScheduledItemPropertyTypeId in the data contract.
Namespace VersionData
    
    <Serializable(), _
    Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionScheduledItemPropertyType : Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' The default is 0 until the field is loaded, set or deserialized.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionScheduledItemPropertyTypeId")> _
         Private m_InclusionExclusionScheduledItemPropertyTypeId As Integer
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
            ' The mixed-case name matches a lowercase column too, because the DataRow indexer
            ' ignores case. The Object cell is then converted to Integer, and DBNull throws.
            InclusionExclusionScheduledItemPropertyTypeId = dr("InclusionExclusionScheduledItemPropertyType_id")
        End Sub

        Public Property InclusionExclusionScheduledItemPropertyTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionScheduledItemPropertyTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionScheduledItemPropertyTypeId = Value
            End Set
        End Property
    End Class
End Namespace
