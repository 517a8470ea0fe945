' Wraps a row as a GenericDescriptionSystemObject without adding any field or property. The
' constructors only forward the row, or the view's Row, to the base.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Namespace SystemData.Administration
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AgencyLookup
    Inherits GenericDescriptionSystemObject

#Region "  Constructors "
    Public Sub New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub
#End Region

#Region "   Private/Protected Methods"
    ''' <summary>
    ''' Empty because the class has no columns of its own to read.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
    End Sub
#End Region

  End Class

End Namespace
