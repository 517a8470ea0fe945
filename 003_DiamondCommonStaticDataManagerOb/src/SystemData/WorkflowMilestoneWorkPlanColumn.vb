' Milestone work plan column definition shaped like the workflow column class: an integer id, a
' name, a data property name and a data type id, with no description. The load hook reads the id,
' name and property name from required columns, and the data type id only when that column is
' present.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowMilestoneWorkPlanColumn
    Inherits GenericSystemObject

#Region "Member Variables"

    <DataMember(Name:="WorkflowMilestoneWorkPlanColumnId")> Protected m_WorkflowMilestoneWorkPlanColumnId As Int32
    <DataMember(Name:="Name")> Protected m_Name As String
    <DataMember(Name:="DataPropertyName")> Protected m_DataPropertyName As String
    <DataMember(Name:="DataTypeId")> Protected m_DataTypeId As Int32

#End Region

#Region "Properties"

    Public Property WorkflowMilestoneWorkPlanColumnId() As Int32
      Get
        Return m_WorkflowMilestoneWorkPlanColumnId
      End Get
      Set(ByVal value As Int32)
        m_WorkflowMilestoneWorkPlanColumnId = value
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

      ' DirectCast needs a boxed Integer here, while the workflow column class unboxes its id as
      ' Byte. Any other numeric type or DBNull throws InvalidCastException.
      WorkflowMilestoneWorkPlanColumnId = DirectCast(dr("workflowworkplancolumn_id"), Integer)
      Name = dr("column_name").ToString
      ' Both strings come from ToString, so DBNull gives an empty string. A missing column throws
      ' ArgumentException from the row indexer.
      DataPropertyName = dr("data_property_name").ToString
      ' When the column is absent, DataTypeId stays as it was, which is 0 for a freshly
      ' constructed object.
      If dr.Table.Columns.Contains("datatype_id") Then
        DataTypeId = DirectCast(dr("datatype_id"), Integer)
      End If

    End Sub

#End Region

  End Class

End Namespace
