' Defines a workflow team and two link records that attach users and workflow queues to a team by
' workflowteam_id. WorkflowTeam carries the team id and description, with serialization hooks that
' omit a blank description and restore it as an empty string. Each link class carries only its two
' ids, which together make up the key named in its DataTable attribute.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Workflow
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowTeam", "workflowteam_id",
		"workflowteam_id")>
	Public Class WorkflowTeam : Inherits InsObject

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Description"), DataField("dscr")> Protected m_Description As String
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkflowTeamId"), DataField("workflowteam_id")> Protected m_WorkflowTeamId As Int32

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, NameOf(Description), True)
			End Set
		End Property

		Public Property WorkflowTeamId As Int32
			Get
				Return m_WorkflowTeamId
			End Get
			Set(value As Int32)
				SetFieldValue(m_WorkflowTeamId, value, NameOf(WorkflowTeamId), True)
			End Set
		End Property

		''' <summary>
		''' Description moves between Nothing and String.Empty here as in the other workflow
		''' objects. A blank value becomes Nothing while serializing, and Nothing becomes an empty
		''' string afterwards and on deserializing.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub

		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
		End Sub

		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If
		End Sub
	End Class

	''' <summary>
	''' Links one user to one team; both ids form the key, and with EmitDefaultValue False an id of
	''' 0 is left out of the serialized form.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowTeamUsersLink", "", "workflowteam_id", "users_id")>
	Public Class WorkflowTeamUser : Inherits InsObject

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkflowTeamId"), DataField("workflowteam_id")> Protected m_WorkflowTeamId As Int32
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UsersId"), DataField("users_id")> Protected m_UsersId As Int32


		Public Property WorkflowTeamId As Int32
			Get
				Return m_WorkflowTeamId
			End Get
			Set(value As Int32)
				SetFieldValue(m_WorkflowTeamId, value, NameOf(WorkflowTeamId), True)
			End Set
		End Property

		Public Property UsersId As Int32
			Get
				Return m_UsersId
			End Get
			Set(value As Int32)
				SetFieldValue(m_UsersId, value, NameOf(UsersId), True)
			End Set
		End Property

	End Class

	''' <summary>
	''' Links one workflow queue to one team by two Int32 ids; like WorkflowTeamUser, it has no
	''' serialization hooks.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowTeamWorkflowQueueLink", "", "workflowteam_id", "workflowqueue_id")>
	Public Class WorkflowTeamQueue : Inherits InsObject

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkflowTeamId"), DataField("workflowteam_id")> Protected m_WorkflowTeamId As Int32
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkflowQueueId"), DataField("workflowqueue_id")> Protected m_WorkflowQueueId As Int32


		Public Property WorkflowTeamId As Int32
			Get
				Return m_WorkflowTeamId
			End Get
			Set(value As Int32)
				SetFieldValue(m_WorkflowTeamId, value, NameOf(WorkflowTeamId), True)
			End Set
		End Property

		Public Property WorkflowQueueId As Int32
			Get
				Return m_WorkflowQueueId
			End Get
			Set(value As Int32)
				SetFieldValue(m_WorkflowQueueId, value, NameOf(WorkflowQueueId), True)
			End Set
		End Property

	End Class

End Namespace
