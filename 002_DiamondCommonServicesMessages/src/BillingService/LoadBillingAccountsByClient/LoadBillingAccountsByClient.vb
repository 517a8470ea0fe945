' Message types for loading billing account information for one client. The request carries a
' ClientId; the response carries a success flag and a single BillingAccountInfo object. With
' EmitDefaultValue:=False, a ClientId of 0 or a False Success is omitted from the message and
' reads back as the same default.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadBillingAccountsByClient

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Private m_ClientId As Integer

		''' <remarks>
		''' </remarks>
		Public Property ClientId() As Integer
			Get
				' A ClientId of 0 is not sent, so the receiver also sees 0; no range check is made
				' here.
				Return m_ClientId
			End Get
			Set(ByVal Value As Integer)
				m_ClientId = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(BillingAccountInfo))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillingAccountInfo", EmitDefaultValue:=False)> _
		Private m_BillingAccountInfo As New BillingAccountInfo

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' False is omitted from the message, so the receiver cannot tell failure from a
				' member that was never set.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property BillingAccountInfo() As BillingAccountInfo
			Get
				' Read-only: the BillingAccountInfo instance created with the object is filled in
				' place and cannot be replaced through this property.
				Return Me.m_BillingAccountInfo
			End Get
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadBillingAccountsByClient.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadBillingAccountsByClient.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
