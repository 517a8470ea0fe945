' Represents a hull material type, copying the id into HullMaterialTypeId and the
' hullmaterialtypedscr text into the inherited Description.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class HullMaterialtype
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
      ''' The two reads run in order. A DBNull hullmaterialtype_id throws InvalidCastException
      ''' before the description is touched; a DBNull description on its own becomes an empty
      ''' string.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
                HullMaterialTypeId = dr.Item("hullmaterialtype_id")
                Description = dr.Item("hullmaterialtypedscr").ToString()
      End Sub

            <DataMember(Name:="HullMaterialTypeId")> Private m_HullMaterialTypeId As Int32
            Public Property HullMaterialTypeId() As Int32
         Get
                    Return m_HullMaterialTypeId
         End Get
         Set(ByVal value As Int32)
                    m_HullMaterialTypeId = value
         End Set
      End Property

   End Class
End Namespace
