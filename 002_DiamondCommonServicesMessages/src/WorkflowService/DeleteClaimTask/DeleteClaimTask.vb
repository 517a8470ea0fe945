' Defines the request and response for deleting a claim workflow task: the request names the
' WorkflowType and locates the task by claim control id and by claimant, feature and transaction
' numbers, and the response reports Success. Every member uses EmitDefaultValue False, so any zero
' number, the enum's zero value or a False flag is left out of the message and read back as that
' default.
Namespace WorkflowService.DeleteClaimTask

	<System.Runtime.Serialization.DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' Has no initializer, so an unset WorkflowType is the enum's zero value and is not sent;
		''' the DeleteWorkflowForClaims request, by contrast, starts at Claim and always emits it.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="WorkflowType", EmitDefaultValue:=False)>
		Private m_WorkflowType As Enums.Workflow.WorkflowType

		<System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		<System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Integer

		''' <summary>
		''' The wire name here is ClaimFeature, while the DeleteWorkflowForClaims request uses
		''' ClaimFeatureNum, so the two contracts cannot be swapped for this member.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ClaimFeature", EmitDefaultValue:=False)>
		Private m_ClaimFeature As Integer

		<System.Runtime.Serialization.DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
		Private m_ClaimTransactionNum As Integer

		#End Region

		#Region " Public Properties "

		Public Property WorkflowType As Enums.Workflow.WorkflowType
			Get
				Return m_WorkflowType
			End Get
			Set(value As Enums.Workflow.WorkflowType)
				m_WorkflowType = value
			End Set
		End Property

		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property ClaimantNum As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Integer)
				m_ClaimantNum = value
			End Set
		End Property

		Public Property ClaimFeature As Integer
			Get
				Return m_ClaimFeature
			End Get
			Set(value As Integer)
				m_ClaimFeature = value
			End Set
		End Property

		Public Property ClaimTransactionNum As Integer
			Get
				Return m_ClaimTransactionNum
			End Get
			Set(value As Integer)
				m_ClaimTransactionNum = value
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

	<System.ServiceModel.MessageContract(WrapperName:="DeleteClaimTask.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="DeleteClaimTask.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
