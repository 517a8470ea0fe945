' Maps one agency bill adjustment type row to an integer id and a Boolean status on top of
' GenericDescriptionSystemObject. The constructors pass the row to the base, and
' LoadObjectSpecificFromDataRow converts both columns explicitly and stores them through the
' setters.
Imports System.Runtime.Serialization

Namespace SystemData.Accounting
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AgencyBillAdjustmentType
    Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
    <DataMember(Name:="AgencybillAdjustmentTypeId")> Private m_AgencybillAdjustmentTypeId As Integer
    <DataMember(Name:="Status")> Private m_Status As Boolean
#End Region

#Region "   Constructors"
    Public Sub New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub
#End Region

#Region "   Private/Protected Methods"
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
      ' Convert.ToInt32 and Convert.ToBoolean both throw InvalidCastException on DBNull.
      AgencybillAdjustmentTypeId = Convert.ToInt32(dr("agencybilladjustmenttype_id"))
      ' A status of 0 gives False and any non-zero number True. A string such as 1 would throw
      ' FormatException.
      Status = Convert.ToBoolean(dr("status"))
    End Sub
#End Region

#Region "   Public Properites"
    Public Property AgencybillAdjustmentTypeId() As Integer
      Get
        Return m_AgencybillAdjustmentTypeId
      End Get
      Set(ByVal value As Integer)
        m_AgencybillAdjustmentTypeId = value
      End Set
    End Property

    Public Property Status() As Boolean
      Get
        Return m_Status
      End Get
      Set(ByVal value As Boolean)
        m_Status = value
      End Set
    End Property
#End Region
  End Class
End Namespace
