' Defines the messages that save a client conversation: the request carries one ClientConversation
' and the response a success flag, both wrapped by the generic base message types.
Namespace PolicyService.SaveClientConversation

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing conversation is omitted and arrives as Nothing.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Conversation", EmitDefaultValue:=False)>
		Private m_Conversation As Diamond.Common.Objects.Policy.ClientConversation
		Public Property Conversation() As Diamond.Common.Objects.Policy.ClientConversation
			Get
				Return Me.m_Conversation
			End Get
			Set
				Me.m_Conversation = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is not written, so a failed save and a response without the element both read as
		''' False.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	''' <summary>
	''' WrapperName sets the name of the wrapper element around the message body.
	''' </summary>
	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="SaveClientConversation.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="SaveClientConversation.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
