' Base for static data objects that carry a description. Its loader reads a "dscr" column, else a
' "description" column, else uses an empty string, and then passes the row to the base loader.
Imports System.Runtime.Serialization

''' <summary>
''' Base class for the Generic static data system objects
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public MustInherit Class GenericDescriptionSystemObject
  Inherits StaticDataObjectBase

  <DataMember(Name:="Description")> Protected aux As String
  Public Overrides Sub LoadFromDataRow(dr As System.Data.DataRow)
    ' When a row has both columns, "dscr" wins. Convert.ToString turns a DBNull value into an
    ' empty string, not Nothing.
    If dr.Table.Columns.Contains("dscr") Then
      Me.Description = Convert.ToString(dr("dscr"))
    ElseIf dr.Table.Columns.Contains("description") Then
      Me.Description = Convert.ToString(dr("description"))
    Else
      Me.Description = String.Empty
    End If
    MyBase.LoadFromDataRow(dr)
  End Sub

#Region "Properties"

  Public Property Description() As String
    Get
      Return aux
    End Get
    Set(ByVal Value As String)
      ' Goes through the base class's SetFieldValue2 with the member name, rather than a direct
      ' field write.
      MyBase.SetFieldValue2(aux, Value, "Description", True)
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

End Class
