' Maps one agency bill adjustment reason row to its own id, an agency bill adjustment type id and
' a Boolean status. The constructors forward the row to GenericDescriptionSystemObject, and the
' override fills all three values through the property setters.
Imports System.Runtime.Serialization

Namespace SystemData.Accounting
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AgencyBillAdjustmentReasonType
    Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
    <DataMember(Name:="AgencyBillAdjustmentReasonTypeId")> Private m_AgencyBillAdjustmentReasonTypeId As Integer
    ''' <summary>
    ''' Carries agencybilladjustmenttype_id under the same serialized name,
    ''' AgencybillAdjustmentTypeId, that AgencyBillAdjustmentType uses for its own id. The
    ''' lower-case b is part of that case-sensitive member name.
    ''' </summary>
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
    ''' <summary>
    ''' The two ids use implicit conversion to Integer, and status uses Convert.ToBoolean. All three
    ''' throw InvalidCastException on DBNull.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
      AgencyBillAdjustmentReasonTypeId = dr("agencybilladjustmentreasontype_id")
      AgencybillAdjustmentTypeId = dr("agencybilladjustmenttype_id")
      ' Convert.ToBoolean maps a numeric 0 to False and any non-zero value, for example 1, to
      ' True.
      Status = Convert.ToBoolean(dr("status"))
    End Sub
#End Region

#Region "   Public Properites"
    Public Property AgencyBillAdjustmentReasonTypeId() As Integer
      Get
        Return m_AgencyBillAdjustmentReasonTypeId
      End Get
      Set(ByVal value As Integer)
        m_AgencyBillAdjustmentReasonTypeId = value
      End Set
    End Property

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
