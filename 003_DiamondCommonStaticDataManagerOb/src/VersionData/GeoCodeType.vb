' Holds one geocode type id read from a lookup row and serializes it under its data-contract name;
' the shared version fields come from GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class GeoCodeType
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
      ''' The column name must match the source query; DataRow.Item throws ArgumentException when
      ''' geocodetype_id is absent.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         GeoCodeTypeId = dr.Item("geocodetype_id")
      End Sub

      <DataMember(Name:="GeoCodeTypeId")> Private m_GeoCodeTypeId As Int32
      Public Property GeoCodeTypeId() As Int32
         Get
            Return m_GeoCodeTypeId
         End Get
         Set(ByVal value As Int32)
            m_GeoCodeTypeId = value
         End Set
      End Property
   End Class
End Namespace
