' Workflow column definition without a description: an integer id, a display name, a data property
' name and a data type id. Its load hook requires the id, name and property-name columns, and
' reads the data type id only when the row has that column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowColumn
    Inherits GenericSystemObject

#Region "Member Variables"

    <DataMember(Name:="WorkflowColumnId")> Protected m_WorkflowColumnId As Int32
    <DataMember(Name:="Name")> Protected m_Name As String
    <DataMember(Name:="DataPropertyName")> Protected m_DataPropertyName As String
    <DataMember(Name:="DataTypeId")> Protected m_DataTypeId As Int32

#End Region

#Region "Properties"

    Public Property WorkflowColumnId() As Int32
      Get
        Return m_WorkflowColumnId
      End Get
      Set(ByVal value As Int32)
        m_WorkflowColumnId = value
      End Set
    End Property

    Public Property Name() As String
      Get
        Return m_Name
      End Get
      Set(ByVal Value As String)
        m_Name = Value
      End Set
    End Property

    Public Property DataPropertyName() As String
      Get
        Return m_DataPropertyName
      End Get
      Set(ByVal Value As String)
        m_DataPropertyName = Value
      End Set
    End Property

    Public Property DataTypeId() As Int32
      Get
        Return m_DataTypeId
      End Get
      Set(ByVal Value As Int32)
        m_DataTypeId = Value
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

      ' DirectCast unboxes without converting, so the column must hold a Byte. An Int16 or Int32
      ' value throws InvalidCastException, and the Byte then widens to Int32.
      WorkflowColumnId = DirectCast(dr("workflowtasklistcolumn_id"), Byte)
      ' ToString turns a DBNull value into an empty string rather than Nothing. A missing column
      ' makes the row indexer throw.
      Name = dr("column_name").ToString
      DataPropertyName = dr("data_property_name").ToString

      ' Without the column, DataTypeId keeps its current value, which is 0 on a new object. With
      ' the column, the value must be a boxed Integer and not DBNull.
      If dr.Table.Columns.Contains("datatype_id") Then
        DataTypeId = DirectCast(dr("datatype_id"), Integer)
      End If

    End Sub

#End Region

  End Class

End Namespace
