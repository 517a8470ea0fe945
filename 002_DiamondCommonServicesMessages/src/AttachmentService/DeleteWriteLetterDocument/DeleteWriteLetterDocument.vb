' Carries a DocumentId in the request and a Success flag in the response for the
' DeleteWriteLetterDocument operation, and binds each to its message wrapper through the generic
' bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AttachmentService.DeleteWriteLetterDocument
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase


		<DataMember(Name:="DocumentId", EmitDefaultValue:=False)> _
		Private m_DocumentId As Integer

		Public Property DocumentId() As Integer
			Get
				Return m_DocumentId
			End Get
			Set(ByVal value As Integer)
				m_DocumentId = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False Success is omitted by EmitDefaultValue and reads back as False, so the receiver
		''' sees an absent flag and a failure the same way.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="DeleteWriteLetterDocument.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="DeleteWriteLetterDocument.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
