' Defines the request and response for creating a workflow unit of work on a policy image,
' identified by PolicyId and PolicyImageNum with PolicyNumber alongside, plus flags that steer
' creation and the optional diary note. Every member uses EmitDefaultValue False, so zeros, False
' and Nothing are left off the wire and arrive as defaults. RequestData's serialization callbacks
' run in order: before writing, blank note strings become Nothing so they are omitted; after
' writing, and after reading, Nothing becomes String.Empty, so code using the object sees empty
' strings rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace WorkflowService.CreateWorkflowForPolicy

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' Sent only when the field is not Nothing; the getter below creates a default Workflow on
		''' first read, so reading Workflow before sending causes that default object to be
		''' serialized.
		''' </summary>
		<DataMember(Name:="Workflow", EmitDefaultValue:=False)>
		Private m_Workflow As Global.Diamond.Common.Objects.Workflow.Workflow

		''' <summary>
		''' PolicyId and PolicyImageNum are omitted when 0, so a receiver cannot tell an unset value
		''' from an explicit 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String

		<DataMember(Name:="AlwaysCreate", EmitDefaultValue:=False)>
		Private m_AlwaysCreate As Boolean

		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Private m_DiamondValidation As DiamondValidation

		<DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)>
		Private m_IsAutomaticTransaction As Boolean

		<DataMember(Name:="NoteTitle", EmitDefaultValue:=False)>
		Private m_NoteTitle As String

		<DataMember(Name:="NoteText", EmitDefaultValue:=False)>
		Private m_NoteText As String

		<DataMember(Name:="SuppressPolicyDiaryNote", EmitDefaultValue:=False)>
		Private m_SuppressPolicyDiaryNote As Boolean

		<DataMember(Name:="SendToUnderwritingQueue", EmitDefaultValue:=False)>
		Private m_SendToUnderwritingQueue As Boolean

		#End Region

		#Region " Public Properties "

		Public Property Workflow As Global.Diamond.Common.Objects.Workflow.Workflow
			Get
				If m_Workflow Is Nothing Then m_Workflow = New Global.Diamond.Common.Objects.Workflow.Workflow
				Return m_Workflow
			End Get
			Set(value As Global.Diamond.Common.Objects.Workflow.Workflow)
				m_Workflow = value
			End Set
		End Property

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				m_PolicyNumber = value
			End Set
		End Property

		''' <summary>
		''' Create a task even if there is already a valid task open for the image in the queue
		''' </summary>
		Public Property AlwaysCreate As Boolean
			Get
				Return m_AlwaysCreate
			End Get
			Set(value As Boolean)
				m_AlwaysCreate = value
			End Set
		End Property

		Public Property DiamondValidation As DiamondValidation
			Get
				Return m_DiamondValidation
			End Get
			Set(value As DiamondValidation)
				m_DiamondValidation = value
			End Set
		End Property

		Public Property IsAutomaticTransaction As Boolean
			Get
				Return m_IsAutomaticTransaction
			End Get
			Set(value As Boolean)
				m_IsAutomaticTransaction = value
			End Set
		End Property

		''' <summary>
		''' Title for the Policy Diary Note.  Optional.
		''' </summary>
		Public Property NoteTitle As String
			Get
				Return m_NoteTitle
			End Get
			Set(value As String)
				m_NoteTitle = value
			End Set
		End Property

		''' <summary>
		''' Does not get saved to the workflow.  Only sent to the policy diary note.
		''' </summary>
		Public Property NoteText As String
			Get
				Return m_NoteText
			End Get
			Set(value As String)
				m_NoteText = value
			End Set
		End Property

		Public Property SuppressPolicyDiaryNote As Boolean
			Get
				Return m_SuppressPolicyDiaryNote
			End Get
			Set(value As Boolean)
				m_SuppressPolicyDiaryNote = value
			End Set
		End Property

		Public Property SendToUnderwritingQueue As Boolean
			Get
				Return m_SendToUnderwritingQueue
			End Get
			Set(value As Boolean)
				m_SendToUnderwritingQueue = value
			End Set
		End Property

		#End Region

		#Region " Serialization "

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Empty or whitespace-only text is cleared so that EmitDefaultValue omits it; for
			' example NoteTitle = "   " is not sent, and the receiver's OnDeserializedMethod turns
			' the missing value into String.Empty.
			If String.IsNullOrWhiteSpace(m_NoteTitle) Then
				m_NoteTitle = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_NoteText) Then
				m_NoteText = Nothing
			End If

		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' Sets the notes back to String.Empty once writing is done; a whitespace-only title
			' cleared above comes back as String.Empty, not its original spaces, and a title that
			' was never set also ends as String.Empty.
			If m_NoteTitle Is Nothing Then
				m_NoteTitle = String.Empty
			End If

			If m_NoteText Is Nothing Then
				m_NoteText = String.Empty
			End If

		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' An omitted note member deserializes as Nothing; this turns it into String.Empty so
			' receivers can use the text without a null check.
			If m_NoteTitle Is Nothing Then
				m_NoteTitle = String.Empty
			End If

			If m_NoteText Is Nothing Then
				m_NoteText = String.Empty
			End If

		End Sub

		#End Region

	End Class

	''' <summary>
	''' Creates a Workflow unit of work for a given PolicyId and PolicyImageNum
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		''' <summary>
		''' Success is omitted when False, so a missing member reads as False on the receiving side.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="Workflow", EmitDefaultValue:=False)>
		Private m_Workflow As Global.Diamond.Common.Objects.Workflow.Workflow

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

		''' <summary>
		''' Unlike RequestData.Workflow, this getter does not create an object, so it returns
		''' Nothing when no Workflow was set or sent.
		''' </summary>
		Public Property Workflow As Global.Diamond.Common.Objects.Workflow.Workflow
			Get
				Return m_Workflow
			End Get
			Set(value As Global.Diamond.Common.Objects.Workflow.Workflow)
				m_Workflow = value
			End Set
		End Property

		#End Region

	End Class

	<MessageContract(WrapperName:="CreateWorkflowForPolicy.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="CreateWorkflowForPolicy.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
