Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   ''' <summary>
   ''' Serialization persists the id through the private field, so a serialized copy carries it
   ''' under the contract name HullTypeClassIId.
   ''' </summary>
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HullTypeClassI
      Inherits GenericVersionObject

      ''' <summary>
      ''' With no row, the id stays 0 until the property is set.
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
      ''' The Object from Item is converted to Int32 on assignment, so a column value outside the
      ''' Int32 range throws OverflowException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         ' A DBNull id throws InvalidCastException.
         HullTypeClassIId = dr.Item("hulltypeclassi_id")
      End Sub

      <DataMember(Name:="HullTypeClassIId")> Private m_HullTypeClassIId As Int32
      Public Property HullTypeClassIId() As Int32
         Get
            Return m_HullTypeClassIId
         End Get
         Set(ByVal value As Int32)
            m_HullTypeClassIId = value
         End Set
      End Property

   End Class
End Namespace
