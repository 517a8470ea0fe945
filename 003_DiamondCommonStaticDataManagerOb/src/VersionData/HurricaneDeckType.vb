' Wraps a hurricane deck type row as a serializable object whose own value is the deck type id
' from hurricanedecktype_id.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class HurricaneDeckType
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
         HurricaneDeckTypeId = dr.Item("hurricanedecktype_id")
      End Sub

      ''' <summary>
      ''' The id is serialized through the private field's DataMember under the name
      ''' HurricaneDeckTypeId, and it stays 0 when no row is loaded.
      ''' </summary>
      <DataMember(Name:="HurricaneDeckTypeId")> Private m_HurricaneDeckTypeId As Int32
      Public Property HurricaneDeckTypeId() As Int32
         Get
            Return m_HurricaneDeckTypeId
         End Get
         Set(ByVal value As Int32)
            m_HurricaneDeckTypeId = value
         End Set
      End Property
   End Class
End Namespace
