' Represents one business location type for home-based business data. The row's
' homebasedbusinessbusinesslocationtype_id column becomes the property below; the rest of the
' state and the row handling belong to GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HomeBasedBusinessBusinessLocationType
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
      ''' The cell is converted implicitly to Int32. A DBNull, or a string that is not numeric,
      ''' throws InvalidCastException during loading.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HomeBasedBusinessBusinessLocationTypeId = dr.Item("homebasedbusinessbusinesslocationtype_id")
      End Sub

      <DataMember(Name:="HomeBasedBusinessBusinessLocationTypeId")> Private m_HomeBasedBusinessBusinessLocationTypeId As Int32
      Public Property HomeBasedBusinessBusinessLocationTypeId() As Int32
         Get
            Return m_HomeBasedBusinessBusinessLocationTypeId
         End Get
         Set(ByVal value As Int32)
            m_HomeBasedBusinessBusinessLocationTypeId = value
         End Set
      End Property
   End Class
End Namespace
