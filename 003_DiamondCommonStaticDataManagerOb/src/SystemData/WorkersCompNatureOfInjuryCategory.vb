' Nature-of-injury category entry with an integer id. Its load hook writes the id and description
' backing fields straight from the row.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkersCompNatureOfInjuryCategory
    Inherits GenericDescriptionSystemObject


#Region "Member Variables"

    <DataMember(Name:="WorkersCompNatureOfInjuryCategoryId")> Private m_WorkersCompNatureOfInjuryCategoryId As Int32

#End Region

#Region "Properties"

    Public Property WorkersCompNatureOfInjuryCategoryId() As Int32
      Get
        Return m_WorkersCompNatureOfInjuryCategoryId
      End Get
      Set(ByVal value As Int32)
        m_WorkersCompNatureOfInjuryCategoryId = value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
      m_WorkersCompNatureOfInjuryCategoryId = CInt(dr("workerscompnatureofinjurycategory_id"))
      ' Writing the protected field bypasses the Description setter and its SetFieldValue2 call.
      ' CStr throws on DBNull, whereas the inherited loader's Convert.ToString would give an empty
      ' string.
      aux = CStr(dr("dscr"))
    End Sub

#End Region

  End Class

End Namespace
