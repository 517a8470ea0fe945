' Message types for looking up who is billed for a policy image. The request names PolicyId and
' PolicyImageNum; the response returns a success flag, a BillTo enum value and an AgencyId. Every
' member carries EmitDefaultValue:=False. Zero ids, a False flag and the BillTo member with
' underlying value 0 are therefore left out of the message and read back as those same defaults.
Imports Diamond.Common.Enums.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadPolicyAgencyBillTo

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		''' <remarks>
		''' </remarks>
		Public Property PolicyId() As Integer
			Get
				' A PolicyId of 0 is not sent and reads back as 0.
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property PolicyImageNum() As Integer
			Get
				' Selects the image within the policy; 0 is omitted from the message.
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				m_PolicyImageNum = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
		Private m_BillToId As BillTo

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
		Private m_AgencyId As Integer

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' False is not written, so a missing member reads as failure.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property BillToId() As BillTo
			Get
				' Holds a BillTo enum value rather than an Integer, so changing the enum's members
				' changes what can travel in this field.
				Return m_BillToId
			End Get
			Set(ByVal Value As BillTo)
				m_BillToId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property AgencyId() As Integer
			Get
				' An AgencyId of 0 is not sent, so a receiver cannot tell an unset agency from an
				' explicit 0.
				Return m_AgencyId
			End Get
			Set(ByVal Value As Integer)
				m_AgencyId = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPolicyAgencyBillTo.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadPolicyAgencyBillTo.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
