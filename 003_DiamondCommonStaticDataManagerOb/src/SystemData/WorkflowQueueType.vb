' Workflow queue type entry: the inherited description plus an integer id, which the
' object-specific load hook reads from the "workflowqueuetype_id" column.
Imports System.Runtime.Serialization

Namespace SystemData

  ''' <summary>
  ''' Represents the primary flow being used by Underwriting.
  ''' </summary>
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowQueueType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="WorkFlowQueueTypeId")> Private m_WorkFlowQueueTypeId As Int32

#End Region

#Region "Properties"

    Public Property WorkFlowQueueTypeId() As Int32
      Get
        Return m_WorkFlowQueueTypeId
      End Get
      Set(ByVal value As Int32)
        m_WorkFlowQueueTypeId = value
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

      ' CInt converts any numeric column type and rounds fractions. It throws on DBNull or on a
      ' non-numeric string.
      WorkFlowQueueTypeId = CInt(dr("workflowqueuetype_id"))

    End Sub

#End Region

  End Class

End Namespace
