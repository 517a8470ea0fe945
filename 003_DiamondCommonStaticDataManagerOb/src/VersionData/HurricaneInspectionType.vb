' Represents one hurricane inspection type, copying hurricaneinspectiontype_id from a row into a
' serializable integer property next to the GenericVersionObject state.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HurricaneInspectionType
      Inherits GenericVersionObject

      ''' <summary>
      ''' Leaves the inspection type id at 0.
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
      ''' The cell value converts implicitly to Int32, so an Int16 value of 4 becomes 4, while
      ''' DBNull throws InvalidCastException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HurricaneInspectionTypeId = dr.Item("hurricaneinspectiontype_id")
      End Sub

      <DataMember(Name:="HurricaneInspectionTypeId")> Private m_HurricaneInspectionTypeId As Int32
      Public Property HurricaneInspectionTypeId() As Int32
         Get
            Return m_HurricaneInspectionTypeId
         End Get
         Set(ByVal value As Int32)
            m_HurricaneInspectionTypeId = value
         End Set
      End Property
   End Class
End Namespace
