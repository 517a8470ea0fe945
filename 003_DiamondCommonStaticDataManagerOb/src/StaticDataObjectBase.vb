' Base for static data objects filled from ADO.NET rows. Each constructor that takes a row or row
' view goes through the overridable LoadFromDataRow. By default, that method passes the row to the
' derived class's LoadObjectSpecificFromDataRow.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public MustInherit Class StaticDataObjectBase
    Inherits InsObject

    Protected MustOverride Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
        LoadFromDataRowView(drv)
    End Sub

    ''' <summary>
    ''' LoadFromDataRow is overridable, so a derived override runs here, before the derived
    ''' constructor body.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        LoadFromDataRow(dr)
    End Sub

    Public Sub LoadFromDataRowView(ByVal drv As DataRowView)
        LoadFromDataRow(drv.Row)
    End Sub

    Public Overridable Sub LoadFromDataRow(ByVal dr As DataRow)
        LoadObjectSpecificFromDataRow(dr)
    End Sub

    ''' <summary>
    ''' Convert.ToString turns DBNull into an empty string, so a null column yields 0 and "42"
    ''' yields 42. Non-numeric text throws in Convert.ToInt32, and an absent column fails at the
    ''' indexer.
    ''' </summary>
    Protected Function DataColumnToInteger(ByVal dr As DataRow, ByVal columnName As String) As Integer
        Dim parseResult As Integer = 0
        Dim dataValue As String = Convert.ToString(dr(columnName))
        If (String.IsNullOrEmpty(dataValue)) Then
            'This is to handle NULL column values
        Else
            parseResult = Convert.ToInt32(dataValue)
        End If

        Return parseResult
    End Function

End Class
