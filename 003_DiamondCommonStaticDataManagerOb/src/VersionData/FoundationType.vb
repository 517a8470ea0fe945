' Maps one lookup row onto a serializable object that carries a foundation type id and an image
' URL. The row constructors pass their input to GenericVersionObject, and the override below
' copies this class's own two columns.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class FoundationType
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
      ''' A DBNull or missing foundationtype_id throws before image_url is read. Convert.ToString
      ''' turns a DBNull image_url into an empty string instead of throwing.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         FoundationTypeId = dr.Item("foundationtype_id")
         ImageURL = Convert.ToString(dr.Item("image_url"))
      End Sub

      <DataMember(Name:="FoundationTypeId")> Private m_FoundationTypeId As Int32
      Public Property FoundationTypeId() As Int32
         Get
            Return m_FoundationTypeId
         End Get
         Set(ByVal value As Int32)
            m_FoundationTypeId = value
         End Set
      End Property

      <DataMember(Name:="ImageURL")> Private m_ImageURL As String
      Public Property ImageURL() As String
         Get
            Return m_ImageURL
         End Get
         Set(ByVal value As String)
            m_ImageURL = value
         End Set
      End Property

   End Class
End Namespace
