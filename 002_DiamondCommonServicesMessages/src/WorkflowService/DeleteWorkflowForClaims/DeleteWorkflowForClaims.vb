' Defines the request and response for deleting workflow records tied to a claim, identified by
' claim control id and by claimant, feature and transaction numbers, with a FormId and a chosen
' WorkflowType; the response holds only Success. Integers are omitted when 0, but WorkflowType is
' always written, so the value the sender holds reaches the receiver even when it is the enum's
' zero value.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace WorkflowService.DeleteWorkflowForClaims

	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Workflow.Workflow))>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' These four claim numbers are omitted when 0, so any left unset reach the receiver as 0.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Integer

		''' <summary>
		''' Named ClaimFeatureNum on the wire, unlike the ClaimFeature member of the DeleteClaimTask
		''' request.
		''' </summary>
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
		Private m_ClaimFeatureNum As Integer

		<DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
		Private m_ClaimTransactionNum As Integer

		''' <summary>
		''' EmitDefaultValue True keeps WorkflowType on the wire; a data-contract deserializer does
		''' not run field initializers, so if this member were omitted the receiver would see the
		''' enum's zero value rather than Claim.
		''' </summary>
		<DataMember(Name:="WorkflowType", EmitDefaultValue:=True)>
		Private m_WorkflowType As Enums.Workflow.WorkflowType = Enums.Workflow.WorkflowType.Claim

		<DataMember(Name:="FormId", EmitDefaultValue:=False)>
		Private m_FormId As Integer

		#End Region

		#Region " Public Properties "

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

		Public Property ClaimFeatureNum As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(value As Integer)
				m_ClaimFeatureNum = value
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

		''' <summary>
		''' Gets or sets the WorkflowType to delete.
		''' </summary>
		Public Property WorkflowType As Enums.Workflow.WorkflowType
			Get
				Return m_WorkflowType
			End Get
			Set(value As Enums.Workflow.WorkflowType)
				m_WorkflowType = value
			End Set
		End Property

		Public Property FormId As Integer
			Get
				Return m_FormId
			End Get
			Set(value As Integer)
				m_FormId = value
			End Set
		End Property

		#End Region

	End Class

	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Workflow.Workflow))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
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

	''' <summary>
	''' Deletes a Workflow object
	''' </summary>
	<MessageContract(WrapperName:="DeleteWorkflowForClaims.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Deletes a Workflow object
	''' </summary>
	<MessageContract(WrapperName:="DeleteWorkflowForClaims.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
