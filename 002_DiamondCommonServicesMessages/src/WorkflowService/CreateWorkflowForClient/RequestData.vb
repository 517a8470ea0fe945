' Defines the request and response payloads and the message envelopes for creating a workflow for
' a client through the service. RequestData carries the workflow, the client id, option flags, a
' validation object and an optional note, and ResponseData returns a success flag and the
' resulting workflow. Request and Response wrap these payloads through RequestBase(Of RequestData)
' and ResponseBase(Of ResponseData) under named wrappers. Every data member sets EmitDefaultValue
' to False, so zero, False and Nothing values are left out of the message. The serialization hooks
' keep the note strings absent on the wire when blank and non-null in memory.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Workflow
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.CreateWorkflowForClient

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Serialized straight from the field, so a Workflow that was never assigned or read stays
		''' Nothing and is omitted from the message.
		''' </summary>
		<DataMember(Name:="Workflow", EmitDefaultValue:=False)> _
		Private m_Workflow As Workflow
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Private m_ClientId As Int32
		<DataMember(Name:="AlwaysCreate", EmitDefaultValue:=False)> _
		Private m_AlwaysCreate As Boolean
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
		Private m_DiamondValidation As DiamondValidation
		<DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> _
		Private m_IsAutomaticTransaction As Boolean
		<DataMember(Name:="NoteTitle", EmitDefaultValue:=False)> _
		Private m_NoteTitle As String
		<DataMember(Name:="NoteText", EmitDefaultValue:=False)> _
		Private m_NoteText As String

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property Workflow As Workflow
			Get
				' Lazily creates an empty Workflow so callers can set its members without a null
				' check. After this read the field is no longer Nothing, and the empty object is
				' serialized with the request.
				If (m_Workflow Is Nothing) Then
					m_Workflow = New Workflow
				End If
				Return m_Workflow
			End Get
			Set(value As Workflow)
				m_Workflow = value
			End Set
		End Property

		Public Property ClientId As Int32
			Get
				Return m_ClientId
			End Get
			Set(value As Int32)
				m_ClientId = value
			End Set
		End Property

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

		Public Property NoteTitle As String
			Get
				Return m_NoteTitle
			End Get
			Set(value As String)
				m_NoteTitle = value
			End Set
		End Property

		Public Property NoteText As String
			Get
				Return m_NoteText
			End Get
			Set(value As String)
				m_NoteText = value
			End Set
		End Property

		''' <summary>
		''' Runs before the fields are written: a whitespace-only note such as "   " becomes
		''' Nothing, so EmitDefaultValue False drops it instead of sending blanks.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_NoteTitle)) Then
				m_NoteTitle = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_NoteText)) Then
				m_NoteText = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and swaps Nothing back to String.Empty, so a caller reading the notes
		''' after sending never sees Nothing; an original whitespace value is not restored and comes
		''' back as an empty string.
		''' </summary>
		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_NoteTitle Is Nothing) Then
				m_NoteTitle = String.Empty
			End If
			If (m_NoteText Is Nothing) Then
				m_NoteText = String.Empty
			End If
		End Sub

		''' <summary>
		''' A note left out of the incoming message arrives as Nothing, and this turns it into
		''' String.Empty so the receiving side can use it without a null check.
		''' </summary>
		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_NoteTitle Is Nothing) Then
				m_NoteTitle = String.Empty
			End If
			If (m_NoteText Is Nothing) Then
				m_NoteText = String.Empty
			End If
		End Sub

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		<DataMember(Name:="Workflow", EmitDefaultValue:=False)> _
		Private m_Workflow As Workflow

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Unlike the request's Workflow, this getter returns Nothing when no workflow was sent.
		''' </summary>
		Public Property Workflow As Workflow
			Get
				Return m_Workflow
			End Get
			Set(value As Workflow)
				m_Workflow = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="CreateWorkflowForClient.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="CreateWorkflowForClient.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
