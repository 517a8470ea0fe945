' Represents an increased limit record as a version object whose own data is one integer id. Every
' constructor forwards to the base class without extra work. The override reads increasedlimit_id
' from the row into the property. The private field is the serialized state, named
' IncreasedLimitId in the data contract.
Namespace VersionData
    <Serializable(), _
           Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class IncreasedLimit : Inherits GenericVersionObject

#Region " Protected Data Members "
        ''' <summary>
        ''' Both serializers write this field directly. It starts at 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IncreasedLimitId")> _
        Private m_IncreasedLimitId As Integer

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
            ' The DataRowView overload adds nothing beyond the base constructor call.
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
            ' The Object cell is narrowed to Integer: 5 or "5" gives 5, 5.5 rounds to 6, and
            ' DBNull or a missing column throws.
            IncreasedLimitId = dr("increasedlimit_id")
        End Sub


        Public Property IncreasedLimitId() As Integer
            Get
                Return Me.m_IncreasedLimitId
            End Get
            Set(ByVal Value As Integer)
                Me.m_IncreasedLimitId = Value
            End Set
        End Property
    End Class
End Namespace
