' Holds a hurricane construction type id read from a lookup row and exposes it through a property
' backed by a data-contract field. The other shared state belongs to GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HurricaneConstructionType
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
      ''' The column must be present and non-null. Otherwise DataRow.Item throws ArgumentException,
      ''' or the Int32 conversion throws InvalidCastException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HurricaneConstructionTypeId = dr.Item("hurricaneconstructiontype_id")
      End Sub

      <DataMember(Name:="HurricaneConstructionTypeId")> Private m_HurricaneConstructionTypeId As Int32
      Public Property HurricaneConstructionTypeId() As Int32
         Get
            Return m_HurricaneConstructionTypeId
         End Get
         Set(ByVal value As Int32)
            m_HurricaneConstructionTypeId = value
         End Set
      End Property
   End Class
End Namespace
