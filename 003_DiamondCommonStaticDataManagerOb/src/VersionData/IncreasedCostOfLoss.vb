' Holds an increased cost of loss record as a version object with one integer id. The constructors
' defer to GenericVersionObject. The override fills IncreasedCostOfLossId from the
' increasedcostoflosstype_id column. In this class the data contract name of the private field is
' that column name, not the property name, so serialized payloads use increasedcostoflosstype_id
' as the element.
Namespace VersionData
    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class IncreasedCostOfLoss : Inherits GenericVersionObject
#Region " Protected Data Members "
        ''' <summary>
        ''' The contract name differs from the property name. Any client that reads or writes the
        ''' serialized form must use increasedcostoflosstype_id.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="increasedcostoflosstype_id")> _
         Private m_IncreasedCostOfLossId As Integer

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
            ' The property ends in Id while the column ends in type_id. The value is converted to
            ' Integer, and DBNull throws.
            IncreasedCostOfLossId = dr("increasedcostoflosstype_id")
        End Sub


        Public Property IncreasedCostOfLossId() As Integer
            Get
                Return Me.m_IncreasedCostOfLossId
            End Get
            Set(ByVal Value As Integer)
                Me.m_IncreasedCostOfLossId = Value
            End Set
        End Property
    End Class
End Namespace
