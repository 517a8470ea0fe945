' Carries a geocode override id taken from a data row, in addition to the GenericVersionObject
' state, and serializes it by data contract.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class GeoCodeOverride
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
         GeoCodeOverrideId = dr.Item("geocodeoverride_id")
      End Sub

      ''' <summary>
      ''' The DataMember sits on the private field, so the serialized name stays "GeoCodeOverrideId"
      ''' even if the property is renamed, as long as the Name argument is kept.
      ''' </summary>
      <DataMember(Name:="GeoCodeOverrideId")> Private m_GeoCodeOverrideId As Int32
      Public Property GeoCodeOverrideId() As Int32
         Get
            Return m_GeoCodeOverrideId
         End Get
         Set(ByVal value As Int32)
            m_GeoCodeOverrideId = value
         End Set
      End Property

   End Class
End Namespace
