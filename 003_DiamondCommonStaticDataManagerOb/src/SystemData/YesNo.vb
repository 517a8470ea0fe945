' Yes/no lookup entry: the inherited description plus an integer id, which the object-specific
' load hook reads from the "yesno_id" column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class YesNo
    Inherits GenericDescriptionSystemObject


#Region "Member Variables"

    <DataMember(Name:="YesNoId")> Private m_YesNoId As Int32

#End Region

#Region "Properties"

    Public Property YesNoId() As Int32
      Get
        Return m_YesNoId
      End Get
      Set(ByVal value As Int32)
        m_YesNoId = value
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

      ' CInt accepts any numeric column type and throws on DBNull. Nothing here limits the id to
      ' particular values.
      YesNoId = CInt(dr("yesno_id"))

    End Sub

#End Region

  End Class

End Namespace
