' Carries a TemplateId in the request and a Success flag in the response for the
' DeleteWriteLetterTemplate operation, and binds each to its message wrapper through the generic
' request and response bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.DeleteWriteLetterTemplate
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase


		''' <summary>
		''' A TemplateId of 0 is not written because EmitDefaultValue is False, and the receiver
		''' sees 0 either way.
		''' </summary>
		<DataMember(Name:="TemplateId", EmitDefaultValue:=False)> _
		Private m_TemplateId As Integer

		Public Property TemplateId() As Integer
			Get
				Return m_TemplateId
			End Get
			Set(ByVal value As Integer)
				m_TemplateId = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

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


	<MessageContract(WrapperName:="DeleteWriteLetterTemplate.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="DeleteWriteLetterTemplate.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
