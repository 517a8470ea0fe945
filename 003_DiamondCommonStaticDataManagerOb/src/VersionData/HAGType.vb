' Maps a row that carries hagtype_id onto a data-contract object, exposing that value as HAGTypeId
' next to the GenericVersionObject state.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HAGType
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

      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HAGTypeId = dr.Item("hagtype_id")
      End Sub

      ''' <summary>
      ''' DataContractSerializer writes this private field under the name HAGTypeId. The
      ''' Serializable attribute makes binary serialization capture it as well.
      ''' </summary>
      <DataMember(Name:="HAGTypeId")> Private m_HAGTypeId As Int32
      Public Property HAGTypeId() As Int32
         Get
            Return m_HAGTypeId
         End Get
         Set(ByVal value As Int32)
            m_HAGTypeId = value
         End Set
      End Property

   End Class
End Namespace
