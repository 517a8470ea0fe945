' Builds the LoadPolicyPayments request from a user id and a Boolean flag, LoadEODPayments.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadPolicyPayments

	''' <summary>
	''' LoadPolicyPayments Request
	''' </summary>
	<MessageContract(WrapperName:="LoadPolicyPayments.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadPolicyPayments Request Data
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer

		''' <summary>
		''' False is omitted from the message and still reads back as False, so only True actually
		''' travels on the wire.
		''' </summary>
		<DataMember(Name:="LoadEODPayments", EmitDefaultValue:=False)> _
		Private m_LoadEODPayments As Boolean

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property UsersId() As Integer
			Get
				' 0 is the default and is not written, so a request built without setting UsersId
				' reaches the server with 0.
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property LoadEODPayments() As Boolean
			Get
				Return m_LoadEODPayments
			End Get
			Set(ByVal value As Boolean)
				m_LoadEODPayments = value
			End Set
		End Property

	End Class
End Namespace
