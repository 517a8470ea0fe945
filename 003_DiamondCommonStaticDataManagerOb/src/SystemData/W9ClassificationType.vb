' W9 classification type entry with an integer id and its own table order on top of the
' description base. Its load hook fills the id, the description and the order from required
' columns.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class W9ClassificationType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

#End Region

#Region "Properties"

    <DataMember(Name:="W9ClassificationTypeId")> Private m_W9ClassificationTypeId As Int32
    Public Property W9ClassificationTypeId() As Integer
      Get
        Return m_W9ClassificationTypeId
      End Get
      Set(ByVal value As Integer)
        m_W9ClassificationTypeId = value
      End Set
    End Property

    ''' <summary>
    ''' Kept in this class rather than inherited from the table-order base, and serialized under the
    ''' lowercase member name "tableorder".
    ''' </summary>
    <DataMember(Name:="tableorder")> Private m_TableOrder As Int32
    Public Property TableOrder() As Integer
      Get
        Return m_TableOrder
      End Get
      Set(value As Integer)
        m_TableOrder = value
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
      W9ClassificationTypeId = CInt(dr("w9classificationtype_id"))
      ' Needs a "dscr" column even though the inherited loader would also accept "description".
      ' ToString turns DBNull into an empty string.
      Description = dr("dscr").ToString
      TableOrder = CInt(dr("tableorder"))

    End Sub

#End Region

  End Class

End Namespace
