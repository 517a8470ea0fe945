' Wraps a hull type row, keeping its id in HullTypeId and its hulltypedscr text in the Description
' inherited from GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HullType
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
      ''' The description read tolerates DBNull, unlike the id, because ToString on DBNull returns
      ''' an empty string.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HullTypeId = dr.Item("hulltype_id")
                Description = dr.Item("hulltypedscr").ToString()
      End Sub

      ''' <summary>
      ''' Only this id is serialized by the class's own data contract; Description follows the base
      ''' class.
      ''' </summary>
      <DataMember(Name:="HullTypeId")> Private m_HullTypeId As Int32
      Public Property HullTypeId() As Int32
         Get
            Return m_HullTypeId
         End Get
         Set(ByVal value As Int32)
            m_HullTypeId = value
         End Set
      End Property

   End Class
End Namespace
