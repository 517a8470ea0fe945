' Holds a home-based business classification type id taken from a data row.
' HomeBasedBusinessClassCode reads a column of the same name into its own property of the same
' name.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HomeBasedBusinessClassificationType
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
      ''' A missing column throws ArgumentException and DBNull throws InvalidCastException, so the
      ''' row must supply a non-null integer here.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HomeBasedBusinessClassificationTypeId = dr.Item("homebasedbusinessclassificationtype_id")
      End Sub

      <DataMember(Name:="HomeBasedBusinessClassificationTypeId")> Private m_HomeBasedBusinessClassificationTypeId As Integer
      Public Property HomeBasedBusinessClassificationTypeId() As Integer
         Get
            Return m_HomeBasedBusinessClassificationTypeId
         End Get
         Set(ByVal value As Integer)
            m_HomeBasedBusinessClassificationTypeId = value
         End Set
      End Property
   End Class
End Namespace
