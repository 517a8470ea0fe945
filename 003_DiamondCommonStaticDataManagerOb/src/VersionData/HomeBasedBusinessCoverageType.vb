' Wraps a home-based business coverage type row as a serializable object whose own state is the
' coverage type id. Construction from a row or a row view is passed to GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HomeBasedBusinessCoverageType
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

      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HomeBasedBusinessCoverageTypeId = dr.Item("homebasedbusinesscoveragetype_id")
      End Sub

      ''' <summary>
      ''' The attribute fixes the data-contract name, so renaming the field or the property leaves
      ''' the serialized member name unchanged.
      ''' </summary>
      <DataMember(Name:="HomeBasedBusinessCoverageTypeId")> Private m_HomeBasedBusinessCoverageTypeId As Int32
      Public Property HomeBasedBusinessCoverageTypeId() As Int32
         Get
            Return m_HomeBasedBusinessCoverageTypeId
         End Get
         Set(ByVal value As Int32)
            m_HomeBasedBusinessCoverageTypeId = value
         End Set
      End Property
   End Class
End Namespace
