' Represents a form-of-business type for home-based business data. It copies
' homebasedbusinessformofbusinesstype_id from the row into the property below and serializes it by
' data contract.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HomeBasedBusinessFormOfBusinessType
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
      ''' The conversion to Int32 is implicit. A Decimal cell of 3 becomes 3, and a fractional value
      ''' is rounded to the nearest integer with ties going to the even number, so 2.5 becomes 2.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HomeBasedBusinessFormOfBusinessTypeId = dr.Item("homebasedbusinessformofbusinesstype_id")
      End Sub

      <DataMember(Name:="HomeBasedBusinessFormOfBusinessTypeId")> Private m_HomeBasedBusinessFormOfBusinessTypeId As Int32
      Public Property HomeBasedBusinessFormOfBusinessTypeId() As Int32
         Get
            Return m_HomeBasedBusinessFormOfBusinessTypeId
         End Get
         Set(ByVal value As Int32)
            m_HomeBasedBusinessFormOfBusinessTypeId = value
         End Set
      End Property
   End Class
End Namespace
