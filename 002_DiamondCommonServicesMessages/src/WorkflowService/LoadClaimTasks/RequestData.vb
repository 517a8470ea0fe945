' Defines the request and response payloads and the message envelopes for loading the tasks of a
' claim. The request names the claim number and two milestone flags, and the response returns the
' matching Workflow items in an InsCollection. The claim number passes through serialization hooks
' that leave it off the wire when blank and keep it non-null in memory, while the response hooks
' do nothing.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Workflow
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadClaimTasks

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
		Private m_ClaimNumber As String
		<DataMember(Name:="ShowCompletedMilestones", EmitDefaultValue:=False)> _
		Private m_ShowCompletedMilestones As Boolean
		<DataMember(Name:="HideMilestones", EmitDefaultValue:=False)> _
		Private m_HideMilestones As Boolean

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ClaimNumber As String
			Get
				Return m_ClaimNumber
			End Get
			Set(value As String)
				m_ClaimNumber = value
			End Set
		End Property

		Public Property ShowCompletedMilestones As Boolean
			Get
				Return m_ShowCompletedMilestones
			End Get
			Set(value As Boolean)
				m_ShowCompletedMilestones = value
			End Set
		End Property

		Public Property HideMilestones As Boolean
			Get
				Return m_HideMilestones
			End Get
			Set(value As Boolean)
				m_HideMilestones = value
			End Set
		End Property

		''' <summary>
		''' A blank or whitespace claim number becomes Nothing, so it is omitted rather than sent;
		''' after the write, the next hook puts String.Empty back.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then
				m_ClaimNumber = Nothing
			End If
		End Sub

		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_ClaimNumber Is Nothing) Then
				m_ClaimNumber = String.Empty
			End If
		End Sub

		''' <summary>
		''' A request with no ClaimNumber element deserializes with Nothing here, which is replaced
		''' by String.Empty.
		''' </summary>
		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_ClaimNumber Is Nothing) Then
				m_ClaimNumber = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' KnownType registers Workflow with the serializer so collection items of that type can be
	''' read back. This class inherits InsObject rather than ResponseDataBase.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Workflow))> _
	Public Class ResponseData
		Inherits InsObject

		<DataMember(Name:="ClaimsTasks", EmitDefaultValue:=False)> _
		Private m_ClaimsTasks As InsCollection(Of Workflow)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ClaimsTasks As InsCollection(Of Workflow)
			Get
				' Returns a new empty collection instead of Nothing, so callers can add items
				' directly; an empty collection is not Nothing and is therefore still serialized.
				If (m_ClaimsTasks Is Nothing) Then
					m_ClaimsTasks = New InsCollection(Of Workflow)()
				End If
				Return m_ClaimsTasks
			End Get
			Set(value As InsCollection(Of Workflow))
				m_ClaimsTasks = value
			End Set
		End Property

		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadClaimsTasks.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadClaimsTasks.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
