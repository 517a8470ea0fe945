' Defines the messages that get state and federal filing information for billing on one policy
' image. RequestData names the policy by PolicyId and PolicyImageNum. ResponseData returns a
' success flag and one BillingFilingInfo object, and Request and Response wrap these as WCF
' message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetBillingStateFederalFilingInfo
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		Public Sub New()
		End Sub

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

	End Class

	<DataContract()> <KnownType(GetType(BillingFilingInfo))> _
  Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' This object is created with the response so the service can fill its members in place.
		''' The property has no setter, so the instance cannot be swapped for another through it.
		''' </summary>
		<DataMember(Name:="BillingFilingInfo", EmitDefaultValue:=False)> _
		Private m_BillingFilingInfo As New BillingFilingInfo

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public ReadOnly Property BillingFilingInfo() As BillingFilingInfo
			Get
				Return m_BillingFilingInfo
			End Get
		End Property

	End Class

	<MessageContract(WrapperName:="GetBillingStateFederalFilingInfo.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetBillingStateFederalFilingInfo.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
