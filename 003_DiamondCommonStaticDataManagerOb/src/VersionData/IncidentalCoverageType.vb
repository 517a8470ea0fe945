' Models an incidental coverage type as a version object whose own data is one integer id. Each
' constructor calls the matching base constructor and nothing else. The override copies
' incidentalcoveragetype_id from a row into the property. Serialization works on the private
' field, exposed in the data contract as IncidentalCoverageTypeId.
Namespace VersionData
    
    <Serializable(), _
          Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
   Public Class IncidentalCoverageType: Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' The field starts at 0, and both serializers fill it directly.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IncidentalCoverageTypeId")> _
        Private m_IncidentalCoverageTypeId As Integer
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
        ' This passes the view to the base class and adds no handling of its own.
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
            ' The Object cell is converted to Integer under VB rules: 9 gives 9, 9.5 rounds to 10,
            ' and DBNull throws.
            IncidentalCoverageTypeId = dr("incidentalcoveragetype_id")
        End Sub

        Public Property IncidentalCoverageTypeId() As Integer
            Get
                Return Me.m_IncidentalCoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_IncidentalCoverageTypeId = Value
            End Set
        End Property

    End Class

End Namespace
