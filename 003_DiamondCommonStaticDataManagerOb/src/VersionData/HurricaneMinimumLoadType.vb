' Wraps a hurricane minimum load type row, exposing hurricaneminimumloadtype_id as a settable id
' serialized under the data-contract name HurricaneMinimumLoadTypeId.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HurricaneMinimumLoadType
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
      ''' Looking up a column by name throws ArgumentException when the query omits
      ''' hurricaneminimumloadtype_id, so the source must include that column.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HurricaneMinimumLoadTypeId = dr.Item("hurricaneminimumloadtype_id")
      End Sub

      ''' <summary>
      ''' On an object built with the parameterless constructor, this stays 0 until it is set.
      ''' </summary>
      <DataMember(Name:="HurricaneMinimumLoadTypeId")> Private m_HurricaneMinimumLoadTypeId As Int32
      Public Property HurricaneMinimumLoadTypeId() As Int32
         Get
            Return m_HurricaneMinimumLoadTypeId
         End Get
         Set(ByVal value As Int32)
            m_HurricaneMinimumLoadTypeId = value
         End Set
      End Property
   End Class
End Namespace
