' Represents an inclusion/exclusion scheduled item paragraph reference type as a version object
' with one integer id. Unlike its neighbours, the field is declared without a region, but it is
' handled the same way. The constructors call the base only, and the override reads the id column
' by a mixed-case name. The private field is what serialization carries.
Namespace VersionData
    <Serializable(), _
        Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
         Public Class InclusionExclusionScheduledItemParagraphReferenceType : Inherits GenericVersionObject

        ''' <summary>
        ''' The data contract element name matches the property name. Binary serialization uses the
        ''' field name instead.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionScheduledItemParagraphReferenceTypeId")> _
        Private m_InclusionExclusionScheduledItemParagraphReferenceTypeId As Integer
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
            ' The mixed-case column name still finds a lowercase column, because DataRow name
            ' lookup ignores case. DBNull fails the Integer conversion.
            InclusionExclusionScheduledItemParagraphReferenceTypeId = dr("InclusionExclusionScheduledItemParagraphReferenceType_id")
        End Sub
        Public Property InclusionExclusionScheduledItemParagraphReferenceTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionScheduledItemParagraphReferenceTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionScheduledItemParagraphReferenceTypeId = Value
            End Set
        End Property
    End Class
End Namespace
