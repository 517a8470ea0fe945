' Pairs a workflow queue id with a user id, one row per pair, with both columns given in the
' DataTable attribute after an empty string. Both members are Integer, so the class needs no
' serialization callbacks. A zero id is omitted when written and reads back as zero.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Newtonsoft.Json.Linq
Imports Ralrolor.Objects.ValueTypes
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowQueueUsersLink", "", "workflowqueue_id", "users_id")>
	Public Class WorkflowQueueUsersLink
		Inherits InsTableObject

#Region "Constructor"
		Public Sub New()
		End Sub
#End Region

#Region "Members"
		<DataField("workflowqueue_id")> _
		<DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
		Protected m_WorkflowQueueId As Integer

		<DataField("users_id")> _
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Protected m_UsersId As Integer

#End Region

#Region "Public Property"

		''' <summary>
		''' The name passed to SetFieldValue matches both the property and the contract member, so
		''' keep the three in step when renaming.
		''' </summary>
		Public Property WorkflowQueueId() As Integer
			Get
				Return m_WorkflowQueueId
			End Get
			Set(value As Integer)
				SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UsersId, value, "UsersId", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
