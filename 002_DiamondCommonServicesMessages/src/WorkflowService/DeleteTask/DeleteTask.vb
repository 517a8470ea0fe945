' Defines the request and response for deleting one workflow task by WorkflowId, with three flags
' that modify the deletion, and a response carrying Success. Every member is left out of the
' message when it holds its default (0 or False), so a receiver reads any absent flag as False.
Namespace WorkflowService.DeleteTask

	<System.Runtime.Serialization.DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' A WorkflowId of 0 is not sent, so the receiver gets 0 when the caller did not set it.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
		Private m_WorkflowId As Integer

		<System.Runtime.Serialization.DataMember(Name:="DenyOnly", EmitDefaultValue:=False)>
		Private m_DenyOnly As Boolean

		<System.Runtime.Serialization.DataMember(Name:="OverrideAuthority", EmitDefaultValue:=False)>
		Private m_OverrideAuthority As Boolean

		''' <summary>
		''' The explicit False matches the Boolean default, and because False is never emitted, a
		''' receiver sees False both when the caller set it and when the member was absent.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="RecordDeletionAudit", EmitDefaultValue:=False)>
		Private m_RecordDeletionAudit As Boolean = False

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

		Public Property DenyOnly As Boolean
			Get
				Return m_DenyOnly
			End Get
			Set(value As Boolean)
				m_DenyOnly = value
			End Set
		End Property

		Public Property OverrideAuthority As Boolean
			Get
				Return m_OverrideAuthority
			End Get
			Set(value As Boolean)
				m_OverrideAuthority = value
			End Set
		End Property

		Public Property RecordDeletionAudit As Boolean
			Get
				Return m_RecordDeletionAudit
			End Get
			Set(value As Boolean)
				m_RecordDeletionAudit = value
			End Set
		End Property

		#End Region

	End Class

	<System.Runtime.Serialization.DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		<System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		#End Region

		#Region " Public Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		#End Region

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="DeleteTask.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="DeleteTask.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
