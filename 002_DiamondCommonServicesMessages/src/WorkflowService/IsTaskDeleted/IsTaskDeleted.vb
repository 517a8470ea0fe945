' Defines a query asking whether the workflow task with a given WorkflowId has been deleted,
' answered by an IsDeleted flag.
Namespace WorkflowService.IsTaskDeleted

	<System.Runtime.Serialization.DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' A WorkflowId of 0 is not sent.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
		Private m_WorkflowId As Integer

		#End Region

		#Region " Public Properties "

		Public Property WorkflowId As Integer
			Get
				Return m_WorkflowId
			End Get
			Set(value As Integer)
				m_WorkflowId = value
			End Set
		End Property

		#End Region

	End Class

	<System.Runtime.Serialization.DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		''' <summary>
		''' IsDeleted is omitted when False, so the receiver reads False both for a task reported as
		''' not deleted and for a response where the flag was never set.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="IsDeleted", EmitDefaultValue:=False)>
		Private m_IsDeleted As Boolean

		#End Region

		#Region " Public Properties "

		Public Property IsDeleted As Boolean
			Get
				Return m_IsDeleted
			End Get
			Set(value As Boolean)
				m_IsDeleted = value
			End Set
		End Property

		#End Region

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="IsTaskDeleted.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="IsTaskDeleted.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
