' Contracts for saving one system email server. The request carries a ServerListItem and the
' response returns only whether the call succeeded, under SaveServer wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.SaveServer

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' When this field is Nothing it is left out of the message, and the service then receives
		''' Nothing for Server.
		''' </summary>
		<DataMember(Name:="Server", EmitDefaultValue:=False)>
		Private m_Server As Diamond.Common.Objects.SystemEmail.ServerListItem


		''' <summary>Server to save.</summary>
		Public Property Server As Diamond.Common.Objects.SystemEmail.ServerListItem
			Get
				Return Me.m_Server
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.ServerListItem)
				Me.m_Server = value
			End Set
		End Property

	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is left out of the message and read back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

	End Class
#End Region

#Region "Request"
	''' <summary>
	''' WrapperName sets the element that encloses the message body, so it must match what the
	''' service side expects.
	''' </summary>
	<MessageContract(WrapperName:="SaveServer.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="SaveServer.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
