' Maps one authority group row to an integer id and a configurable flag on top of
' GenericDescriptionSystemObject. The constructors forward the row to the base, and
' LoadObjectSpecificFromDataRow converts both columns explicitly through the setters.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData.Administration
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AuthorityGroup
    Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
    <DataMember(Name:="AuthorityGroupId")> Private m_AuthorityGroupId As Integer
    <DataMember(Name:="Configurable")> Private m_Configurable As Boolean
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
      ' Convert.ToInt32 and Convert.ToBoolean throw InvalidCastException on DBNull. A configurable
      ' value of 0 gives False and 1 gives True.
      AuthorityGroupId = Convert.ToInt32(dr("authoritygroup_id"))
      Configurable = Convert.ToBoolean(dr("configurable"))
    End Sub
#End Region

#Region "   Public Properites"
    Public Property AuthorityGroupId() As Integer
      Get
        Return m_AuthorityGroupId
      End Get
      Set(ByVal value As Integer)
        ' Case-insensitive naming means this writes m_AuthorityGroupId.
        m_authorityGroupId = value
      End Set
    End Property

    Public Property Configurable() As Boolean
      Get
        Return m_Configurable
      End Get
      Set(ByVal value As Boolean)
        m_Configurable = value
      End Set
    End Property


#End Region
  End Class

End Namespace
