Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowGroup
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    ''' <summary>
    ''' The data contract serializer writes this field under the name WorkflowGroupId, so renaming
    ''' the field does not change its serialized form.
    ''' </summary>
    <DataMember(Name:="WorkflowGroupId")> Protected m_WorkflowGroupId As Int32

#End Region

#Region "Properties"

    Public Property WorkflowGroupId() As Int32
      Get
        Return m_WorkflowGroupId
      End Get
      Set(ByVal value As Int32)
        m_WorkflowGroupId = value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      ' Hands the view's underlying Row to the base, so both data constructors load from the same
      ' DataRow.
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

      ' CInt throws when the workflowgroup_id column is DBNull, and the row indexer throws when
      ' that column is absent.
      WorkflowGroupId = CInt(dr("workflowgroup_id"))

    End Sub

#End Region

  End Class

End Namespace
