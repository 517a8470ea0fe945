Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HullTypeClassII
      Inherits GenericVersionObject

      ''' <summary>
      ''' A parameterless instance holds id 0 until HullTypeClassIIId is assigned.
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
      ''' The Object from Item is implicitly converted to Int32, so a numeric value too large for
      ''' Int32 throws OverflowException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         ' The column must be present and non-null, or the load throws.
         HullTypeClassIIId = dr.Item("hulltypeclassii_id")
      End Sub

      ''' <summary>
      ''' Only the field is a data member, so deserialization sets it directly and the property
      ''' setter does not run.
      ''' </summary>
      <DataMember(Name:="HullTypeClassIIId")> Private m_HullTypeClassIIId As Int32
      Public Property HullTypeClassIIId() As Int32
         Get
            Return m_HullTypeClassIIId
         End Get
         Set(ByVal value As Int32)
            m_HullTypeClassIIId = value
         End Set
      End Property

   End Class
End Namespace
