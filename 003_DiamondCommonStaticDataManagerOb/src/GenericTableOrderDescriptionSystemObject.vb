' Adds an integer table order to the description base. Its loader sets TableOrder from a
' "tableorder" column, or to 0 when the row has no such column. It then runs the description
' loader, so subclasses get order, description and base data from one row.
Imports System.Runtime.Serialization

''' <summary>
''' Base class for all static data system objects containing a TableOrder column...
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public MustInherit Class GenericTableOrderDescriptionSystemObject
  Inherits GenericDescriptionSystemObject

  <DataMember(Name:="TableOrder")>
  Protected m_TableOrder As Int32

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

  Public Overrides Sub LoadFromDataRow(dr As DataRow)
    If dr.Table.Columns.Contains("tableorder") Then
      Me.TableOrder = Convert.ToInt32(dr("tableorder"))
    Else
      Me.TableOrder = 0
    End If

    MyBase.LoadFromDataRow(dr)
  End Sub

  Public Property TableOrder() As Int32
    Get
      Return m_TableOrder
    End Get
    Set(ByVal value As Int32)
      ' Written directly, without the SetFieldValue2 call that the Description setter makes.
      m_TableOrder = value
    End Set
  End Property
End Class
