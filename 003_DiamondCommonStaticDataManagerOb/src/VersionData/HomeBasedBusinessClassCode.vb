' Describes a home-based business class code as two integers: its own id and a classification type
' id. The second is read from the same column name that HomeBasedBusinessClassificationType reads
' for its id.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HomeBasedBusinessClassCode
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
      ''' The class code id is read first. If it is DBNull the call throws, and the classification
      ''' type id is never assigned.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HomeBasedBusinessClassCodeId = dr.Item("homebasedbusinessclasscode_id")
         HomeBasedBusinessClassificationTypeId = dr.Item("homebasedbusinessclassificationtype_id")
      End Sub

      <DataMember(Name:="HomeBasedBusinessClassCodeId")> Private m_HomeBasedBusinessClassCodeId As Integer
      Public Property HomeBasedBusinessClassCodeId() As Integer
         Get
            Return m_HomeBasedBusinessClassCodeId
         End Get
         Set(ByVal value As Integer)
            m_HomeBasedBusinessClassCodeId = value
         End Set
      End Property

      ''' <summary>
      ''' Integer and Int32 are the same type, so this field serializes like the Int32 ids in the
      ''' sibling classes.
      ''' </summary>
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
