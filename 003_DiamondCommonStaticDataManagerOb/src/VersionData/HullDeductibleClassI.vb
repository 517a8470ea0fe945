Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class HullDeductibleClassI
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
      ''' ToString on a DBNull description yields an empty string. A DBNull id throws first, though,
      ''' and leaves the description unset.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HullDeductibleClassI_Id = dr.Item("hulldeductibleclassi_id")
         HullDeductibleClassIDescription = dr.Item("dscr").ToString()
      End Sub

      <DataMember(Name:="HullDeductibleClassI_Id")> Private m_HullDeductibleClassI_Id As Int32
      Public Property HullDeductibleClassI_Id() As Int32
         Get
            Return m_HullDeductibleClassI_Id
         End Get
         Set(ByVal value As Int32)
            m_HullDeductibleClassI_Id = value
         End Set
      End Property

      ''' <summary>
      ''' This description is a separate member from the Description on GenericVersionObject and is
      ''' serialized under its own data-contract name.
      ''' </summary>
      <DataMember(Name:="HullDeductibleClassIDescription")> Private m_HullDeductibleClassIDescription As String
      Public Property HullDeductibleClassIDescription() As String
         Get
            Return m_HullDeductibleClassIDescription
         End Get
         Set(ByVal value As String)
            m_HullDeductibleClassIDescription = value
         End Set
      End Property


   End Class
End Namespace
