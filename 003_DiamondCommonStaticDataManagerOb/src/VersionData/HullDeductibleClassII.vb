' Represents a class II hull deductible: an id from hulldeductibleclassii_id and a description
' from the dscr column. The override copies both, and both are serialized by data contract.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class HullDeductibleClassII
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
      ''' The id is converted before the description is read. A DBNull id therefore throws, and on a
      ''' new object the description stays Nothing.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HullDeductibleClassII_Id = dr.Item("hulldeductibleclassii_id")
         HullDeductibleClassIIDescription = dr.Item("dscr").ToString()
      End Sub

      <DataMember(Name:="HullDeductibleClassII_Id")> Private m_HullDeductibleClassII_Id As Int32
      Public Property HullDeductibleClassII_Id() As Int32
         Get
            Return m_HullDeductibleClassII_Id
         End Get
         Set(ByVal value As Int32)
            m_HullDeductibleClassII_Id = value
         End Set
      End Property

      ''' <summary>
      ''' The value passes through ToString, so a numeric dscr such as 250 would be stored as the
      ''' text "250".
      ''' </summary>
      <DataMember(Name:="HullDeductibleClassIIDescription")> Private m_HullDeductibleClassIIDescription As String
      Public Property HullDeductibleClassIIDescription() As String
         Get
            Return m_HullDeductibleClassIIDescription
         End Get
         Set(ByVal value As String)
            m_HullDeductibleClassIIDescription = value
         End Set
      End Property


   End Class
End Namespace
