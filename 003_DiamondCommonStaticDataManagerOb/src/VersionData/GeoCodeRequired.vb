' Wraps a row from the geocode-required lookup as a serializable object whose own state is the
' single id below.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class GeoCodeRequired
      Inherits GenericVersionObject

      ''' <summary>
      ''' The parameterless constructor leaves GeoCodeRequiredId at 0 until it is set.
      ''' </summary>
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
      ''' The cell converts implicitly to Int32. An Int64 cell holding 7 becomes 7, while DBNull
      ''' raises InvalidCastException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         GeoCodeRequiredId = dr.Item("geocoderequired_id")
      End Sub

      <DataMember(Name:="GeoCodeRequiredId")> Private m_GeoCodeRequiredId As Int32
      Public Property GeoCodeRequiredId() As Int32
         Get
            Return m_GeoCodeRequiredId
         End Get
         Set(ByVal value As Int32)
            m_GeoCodeRequiredId = value
         End Set
      End Property

   End Class
End Namespace
