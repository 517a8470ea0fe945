' Defines the messages for counting a policy's tasks. The request data carries a policy id and the
' response data carries a count. The Request and Response message contracts bind those data types
' to generic bases under the CountPolicyTasks wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.CountPolicyTasks

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' A count of zero is left out of the payload and read back as zero, so an empty result and
		''' an absent element look the same.
		''' </summary>
		<DataMember(Name:="TaskCount", EmitDefaultValue:=False)>
		Private m_TaskCount As Integer

		Public Property TaskCount() As Integer
			Get
				Return m_TaskCount
			End Get
			Set(ByVal value As Integer)
				m_TaskCount = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="CountPolicyTasks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="CountPolicyTasks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
