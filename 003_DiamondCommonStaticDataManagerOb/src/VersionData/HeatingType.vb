' Wraps a heating type lookup row, keeping its heatingtype_id as the class's only own value and
' serializing it by data contract.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HeatingType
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
      ''' The value is assigned through the property setter, so any logic later added to
      ''' HeatingTypeId's setter also runs during loading.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HeatingTypeId = dr.Item("heatingtype_id")
      End Sub

      <DataMember(Name:="HeatingTypeId")> Private m_HeatingTypeId As Int32
      Public Property HeatingTypeId() As Int32
         Get
            Return m_HeatingTypeId
         End Get
         Set(ByVal value As Int32)
            m_HeatingTypeId = value
         End Set
      End Property

   End Class
End Namespace
