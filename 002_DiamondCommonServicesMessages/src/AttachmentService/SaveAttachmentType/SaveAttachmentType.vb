' Carries one AttachmentType object in the request and a Success flag in the response, each under
' SaveAttachmentType message wrappers. KnownType registers AttachmentType on both data classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.SaveAttachmentType
	<DataContract(), KnownType(GetType(AttachmentType))> _
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' AttachmentType here comes from Diamond.Common.Objects.Attachments, and a Nothing value
		''' is omitted from the request.
		''' </summary>
		<DataMember(Name:="AttachmentType", EmitDefaultValue:=False)> _
		Protected m_AttachmentType As AttachmentType

		Public Property AttachmentType() As AttachmentType
			Get
				Return m_AttachmentType
			End Get
			Set(ByVal value As AttachmentType)
				m_AttachmentType = value
			End Set
		End Property

	End Class
	<DataContract(), KnownType(GetType(AttachmentType))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' A False Success is omitted and reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Protected m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property


	End Class
	<MessageContract(WrapperName:="SaveAttachmentType.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="SaveAttachmentType.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
