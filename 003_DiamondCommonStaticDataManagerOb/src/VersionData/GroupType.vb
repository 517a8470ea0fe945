' Turns a group type row into a serializable object that carries the group type id and a rate
' class string. Both are filled from the row by the override below.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class GroupType
      Inherits GenericVersionObject

      Public Sub New()
         MyBase.New()
      End Sub
      Public Sub New(ByVal drv As DataRowView)
         MyBase.New(drv)
      End Sub
      Public Sub New(ByVal dr As DataRow)
         MyBase.New(dr)
      End Sub

      ''' <summary>
      ''' The id throws on DBNull. rate_class goes through Convert.ToString, so a DBNull rate class
      ''' becomes an empty string and a numeric one such as 5 becomes "5".
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         GroupTypeId = dr.Item("grouptype_id")
         RateClass = Convert.ToString(dr.Item("rate_class"))
      End Sub

      <DataMember(Name:="GroupTypeId")> Private m_GroupTypeId As Int32
      Public Property GroupTypeId() As Int32
         Get
            Return m_GroupTypeId
         End Get
         Set(ByVal value As Int32)
            m_GroupTypeId = value
         End Set
      End Property

      <DataMember(Name:="RateClass")> Private m_RateClass As String
      Public Property RateClass() As String
         Get
            Return m_RateClass
         End Get
         Set(ByVal value As String)
            m_RateClass = value
         End Set
      End Property
   End Class
End Namespace
