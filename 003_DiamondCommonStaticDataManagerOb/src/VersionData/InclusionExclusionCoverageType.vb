' Holds an inclusion/exclusion coverage type record as a version object with a single integer id.
' Every constructor forwards to GenericVersionObject. The override below fills the id from
' inclusionexclusioncoveragetype_id when a row is loaded. The private field is the serialized
' state, named InclusionExclusionCoverageTypeId in the data contract.
Namespace VersionData

    <Serializable(), _
      Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionCoverageType : Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' Both serializers write this field directly and skip the setter. Its default is 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCoverageTypeId")> _
         Private m_InclusionExclusionCoverageTypeId As Integer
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
            ' The DataRowView overload does nothing beyond the base constructor call.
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
            ' The cell is narrowed from Object to Integer, so a string "15" becomes 15, while
            ' DBNull or a missing column throws.
            InclusionExclusionCoverageTypeId = dr("inclusionexclusioncoveragetype_id")
        End Sub

        Public Property InclusionExclusionCoverageTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionCoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionCoverageTypeId = Value
            End Set
        End Property

    End Class
End Namespace
