' Maps one agency activity adjustment row to an integer id and a Boolean status on top of
' GenericDescriptionSystemObject. The row constructors forward to the base, and
' LoadObjectSpecificFromDataRow fills both values through the setters.
Imports System.Runtime.Serialization

Namespace SystemData.Accounting
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AgencyActivityAdjustment
    Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
    <DataMember(Name:="AgencyActivityAdjustmentId")> Private m_AgencyActivityAdjustmentId As Integer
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
      ' Implicit conversion to Integer; DBNull throws InvalidCastException.
      AgencyActivityAdjustmentId = dr("agencyactivityadjustment_id")
      ' Implicit conversion to Boolean: a numeric status of 0 gives False and any other number
      ' True. A DBNull throws InvalidCastException.
      Status = dr("status")
    End Sub
#End Region

#Region "   Public Properites"
    Public Property AgencyActivityAdjustmentId() As Integer
      Get
        Return m_AgencyActivityAdjustmentId
      End Get
      Set(ByVal value As Integer)
        m_AgencyActivityAdjustmentId = value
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
