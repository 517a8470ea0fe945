' Represents a general floater lookup row that pairs its own id with a coverage code id. Both come
' from the row in LoadObjectSpecificFromDataRow, and both are serialized under the data-contract
' names set on their private fields.
Imports System.Data
Imports System.Runtime.Serialization


Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class GeneralFloaterType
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
      ''' generalfloater_id is read first. If it holds DBNull the conversion throws, and
      ''' CoverageCodeId keeps its previous value, which is 0 on a new object.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         GeneralFloaterId = dr.Item("generalfloater_id")
         CoverageCodeId = dr.Item("coveragecode_id")
      End Sub


      <DataMember(Name:="GeneralFloaterId")> Private m_GeneralFloaterId As Int32
      Public Property GeneralFloaterId() As Int32
         Get
            Return m_GeneralFloaterId
         End Get
         Set(ByVal value As Int32)
            m_GeneralFloaterId = value
         End Set
      End Property

      <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Int32
      Public Property CoverageCodeId() As Int32
         Get
            Return m_CoverageCodeId
         End Get
         Set(ByVal value As Int32)
            m_CoverageCodeId = value
         End Set
      End Property

   End Class
End Namespace
