' Maps a row's hpcctype_id column onto a serializable object, exposing it as HpCcTypeId next to
' the GenericVersionObject fields.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HpCcType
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
      ''' The cell converts implicitly to Int32, and a DBNull value throws InvalidCastException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HpCcTypeId = dr.Item("hpcctype_id")
      End Sub

      ''' <summary>
      ''' An object built without a row reports 0 here until a row is loaded or the setter is
      ''' called.
      ''' </summary>
      <DataMember(Name:="HpCcTypeId")> Private m_HpCcTypeId As Int32
      Public Property HpCcTypeId() As Int32
         Get
            Return m_HpCcTypeId
         End Get
         Set(ByVal value As Int32)
            m_HpCcTypeId = value
         End Set
      End Property

   End Class
End Namespace
