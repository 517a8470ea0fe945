' Represents one link between a security group and a workflow queue. The two ids are its only
' data, and both setters pass through the inherited SetFieldValue2.
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' Unlike the company and user category links, this one names Connection_Diamond, adds
	''' DataFieldMissing for added_date, and has a DebuggerDisplay string; group 3 with queue 12
	''' shows as "Security Group 3, Workflow Queue 12".
	''' </summary>
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "SecurityGroupWorkflowQueueLink", "", {"securitygroup_id", "workflowqueue_id"}), DataFieldMissing("added_date"), DebuggerDisplay("Security Group {SecurityGroupId}, Workflow Queue {WorkflowQueueId}")>
	Public Class SecurityGroupWorkflowQueueLink
		Inherits InsTableObject

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Data Members "

		<DataField("securitygroup_id"), Runtime.Serialization.DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>
		Protected m_SecurityGroupId As Int32

		<DataField("workflowqueue_id"), Runtime.Serialization.DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
		Protected m_WorkflowQueueId As Int32

#End Region

#Region " Properties "

		Public Property SecurityGroupId() As Int32
			Get
				Return m_SecurityGroupId
			End Get
			Set(value As Int32)
				' Both setters here call SetFieldValue2 with True as the last argument, as
				' SecurityGroupIPAddressRestriction does. The other two link classes call
				' SetFieldValue instead.
				SetFieldValue2(m_SecurityGroupId, value, "SecurityGroupId", True)
			End Set
		End Property
		Public Property WorkflowQueueId() As Int32
			Get
				Return m_WorkflowQueueId
			End Get
			Set(value As Int32)
				SetFieldValue2(m_WorkflowQueueId, value, "WorkflowQueueId", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
