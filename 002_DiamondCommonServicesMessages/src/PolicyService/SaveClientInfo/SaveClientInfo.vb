' Defines the messages for saving client information: the request carries a Client and an
' AlreadyValidated flag, and the response returns a Success flag and a Client.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SaveClientInfo
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Client left as Nothing is omitted from the payload and arrives as Nothing;
		''' AlreadyValidated is sent only when True.
		''' </summary>
		<DataMember(Name:="Client", EmitDefaultValue:=False)> Private m_Client As Client
		<DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)> Private m_AlreadyValidated As Boolean

		Public Property Client() As Client
			Get
				Return m_Client
			End Get
			Set(ByVal value As Client)
				m_Client = value
			End Set
		End Property


		Public Property AlreadyValidated() As Boolean
			Get
				Return m_AlreadyValidated
			End Get
			Set(ByVal value As Boolean)
				m_AlreadyValidated = value
			End Set
		End Property
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' Minimum required properties...
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

		''' <summary>
		''' Success is sent only when True, so a receiver reading False cannot tell an explicit
		''' False from an omitted member.
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' With no serialization hooks, a Client that the sender omits reads back as Nothing.
		''' </summary>
		<DataMember(Name:="Client", EmitDefaultValue:=False)> Private m_Client As Client

		Public Property Client() As Client
			Get
				Return m_Client
			End Get
			Set(ByVal value As Client)
				m_Client = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="SaveClientInfo.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveClientInfo.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
