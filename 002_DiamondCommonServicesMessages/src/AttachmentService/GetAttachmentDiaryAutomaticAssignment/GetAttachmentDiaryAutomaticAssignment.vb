' Defines the messages that pass an attachment type id, an attachment level id and a set of
' AttachKeys, and get back a diary assignment. The response returns an IsQueue flag, a single
' QueueOrUsersId and a Description. The Request and Response wrappers bind these data classes to
' GetAttachmentDiaryAutomaticAssignment message names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Attachments
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.GetAttachmentDiaryAutomaticAssignment
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False, Name:="AttachmentTypeId")> _
		Private m_AttachmentTypeId As Integer
		<DataMember(EmitDefaultValue:=False, Name:="AttachmentLevelId")> _
		Private m_AttachmentLevelId As Integer
		''' <summary>
		''' Keys is passed as given. When it is Nothing the member is omitted, and the receiver gets
		''' Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Keys")> _
		Private m_Keys As AttachKeys

		Public Property AttachmentTypeId() As Integer
			Get
				Return m_AttachmentTypeId
			End Get
			Set(ByVal value As Integer)
				m_AttachmentTypeId = value
			End Set
		End Property
		Public Property AttachmentLevelId() As Integer
			Get
				Return m_AttachmentLevelId
			End Get
			Set(ByVal value As Integer)
				m_AttachmentLevelId = value
			End Set
		End Property
		Public Property Keys() As AttachKeys
			Get
				Return m_Keys
			End Get
			Set(ByVal value As AttachKeys)
				m_Keys = value
			End Set
		End Property

	End Class


	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' IsQueue False and QueueOrUsersId 0 are both omitted, so a response that carries neither
		''' reads back as False and 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="IsQueue")> _
		Private m_IsQueue As Boolean
		<DataMember(EmitDefaultValue:=False, Name:="QueueOrUsersId")> _
		Private m_QueueOrUsersId As Integer
		''' <summary>
		''' Unlike the strings in other messages here, Description has no serialization hooks. An
		''' absent element therefore leaves it Nothing rather than an empty string.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Description")> _
		Private m_Description As String

		Public Property IsQueue() As Boolean
			Get
				Return m_IsQueue
			End Get
			Set(ByVal value As Boolean)
				m_IsQueue = value
			End Set
		End Property
		Public Property QueueOrUsersId() As Integer
			Get
				Return m_QueueOrUsersId
			End Get
			Set(ByVal value As Integer)
				m_QueueOrUsersId = value
			End Set
		End Property
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				m_Description = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="GetAttachmentDiaryAutomaticAssignment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class


	<MessageContract(WrapperName:="GetAttachmentDiaryAutomaticAssignment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
