' Defines the messages that route a quote to underwriting: the request names the policy, its image
' number and a user id, and the response returns only a success flag. The Request and Response
' contracts wrap these data classes in the shared base messages.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.RouteQuoteToUnderwriting

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' Each integer key has EmitDefaultValue off, so an unset zero is left out of the message
		''' and the receiver reads zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer

#End Region

#Region " Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set
				m_PolicyImageNum = Value
			End Set
		End Property

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set
				m_UsersId = Value
			End Set
		End Property

#End Region

	End Class


	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		''' <summary>
		''' A False result is omitted from the message and still reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="RouteQuoteToUnderwriting.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="RouteQuoteToUnderwriting.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
