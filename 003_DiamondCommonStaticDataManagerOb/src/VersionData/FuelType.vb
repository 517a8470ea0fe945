' Wraps a fuel type row as a data-contract object whose only own member is the id from the
' fueltype_id column, next to the GenericVersionObject state.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class FuelType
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
      ''' The Object from dr.Item converts implicitly to Int32. A DBNull throws
      ''' InvalidCastException, and a value above Int32.MaxValue throws OverflowException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         FuelTypeId = dr.Item("fueltype_id")
      End Sub

      <DataMember(Name:="FuelTypeId")> Private m_FuelTypeId As Int32
      Public Property FuelTypeId() As Int32
         Get
            Return m_FuelTypeId
         End Get
         Set(ByVal value As Int32)
            m_FuelTypeId = value
         End Set
      End Property

   End Class
End Namespace
