' Holds one authority row: its id and name, an authority group id and name, and three flags. It
' derives from GenericSystemObject and keeps the name in its own AuthorityName property.
' LoadObjectSpecificFromDataRow reads seven columns in order through the setters, and every
' property stays settable afterwards.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData.Administration
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class Authority
    Inherits GenericSystemObject

#Region "   Private Variables"
    <DataMember(Name:="AuthorityId")> Private m_AuthorityId As Integer
    ''' <summary>
    ''' Read from the same authoritygroup_id column that AuthorityGroup loads as its own id, so the
    ''' two types can be matched on this value.
    ''' </summary>
    <DataMember(Name:="AuthorityGroupId")> Private m_AuthorityGroupId As Integer
    <DataMember(Name:="AuthorityName")> Private m_AuthorityName As String
    <DataMember(Name:="AuthorityGroupName")> Private m_AuthorityGroupName As String
    <DataMember(Name:="AmountFlag")> Private m_AmountFlag As Boolean
    <DataMember(Name:="Enabled")> Private m_Enabled As Boolean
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
    ''' <summary>
    ''' Column order matters on failure: an exception at authoritygroup_name, for example, leaves
    ''' AuthorityId, AuthorityGroupId and AuthorityName already set. The names use ToString and
    ''' tolerate DBNull, while the ids and flags throw InvalidCastException on it.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
      AuthorityId = Convert.ToInt32(dr("authority_id"))
      AuthorityGroupId = Convert.ToInt32(dr("authoritygroup_id"))
      AuthorityName = dr("authority_name").ToString()
      AuthorityGroupName = dr("authoritygroup_name").ToString()
      ' Convert.ToBoolean turns a numeric 0 into False and any other number into True, for
      ' amountflag, enabled and configurable alike.
      AmountFlag = Convert.ToBoolean(dr("amountflag"))
      Enabled = Convert.ToBoolean(dr("enabled"))
      Configurable = Convert.ToBoolean(dr("configurable"))
    End Sub
#End Region

#Region "   Public Properites"
    Public Property AuthorityId() As Integer
      Get
        Return m_AuthorityId
      End Get
      Set(ByVal value As Integer)
        ' Identifiers are case-insensitive, so m_authorityId is the field m_AuthorityId.
        m_authorityId = value
      End Set
    End Property

    Public Property AuthorityGroupId() As Integer
      Get
        Return m_AuthorityGroupId
      End Get
      Set(ByVal value As Integer)
        m_AuthorityGroupId = value
      End Set
    End Property

    Public Property AuthorityName() As String
      Get
        Return m_AuthorityName
      End Get
      Set(ByVal value As String)
        m_AuthorityName = value
      End Set
    End Property

    Public Property AuthorityGroupName() As String
      Get
        Return m_AuthorityGroupName
      End Get
      Set(ByVal value As String)
        m_AuthorityGroupName = value
      End Set
    End Property

    Public Property AmountFlag() As Boolean
      Get
        Return m_AmountFlag
      End Get
      Set(ByVal value As Boolean)
        m_AmountFlag = value
      End Set
    End Property

    Public Property Enabled() As Boolean
      Get
        Return m_Enabled
      End Get
      Set(ByVal value As Boolean)
        m_Enabled = value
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
