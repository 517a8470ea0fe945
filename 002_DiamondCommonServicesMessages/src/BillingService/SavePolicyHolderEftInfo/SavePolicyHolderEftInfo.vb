' Message types for saving a policyholder's EFT account link. RequestData carries one
' EftAccountPolicyHolder, and ResponseData returns a success flag and an EftAccountId. Request and
' Response wrap these data classes as WCF message contracts, and members holding defaults are left
' out of the message.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.SavePolicyHolderEftInfo

	<DataContract()>
	<KnownType(GetType(Common.Objects.EFT.Eft))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="EftAccountPolicyHolder", EmitDefaultValue:=False)> Private m_EftAccountPolicyHolder As Common.Objects.EFT.EftAccountPolicyHolder
		Public Property [EftAccountPolicyHolder] As Common.Objects.EFT.EftAccountPolicyHolder
			Get
				' Reading the property creates an empty EftAccountPolicyHolder, so callers can set
				' its fields directly. After that read the object is no longer Nothing and is
				' serialized, even if none of its fields were set.
				If (Me.m_EftAccountPolicyHolder Is Nothing) Then
					Me.m_EftAccountPolicyHolder = New Common.Objects.EFT.EftAccountPolicyHolder
				End If
				Return Me.m_EftAccountPolicyHolder
			End Get
			Set(ByVal value As Common.Objects.EFT.EftAccountPolicyHolder)
				Me.m_EftAccountPolicyHolder = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.SavePolicyHolderEftInfo

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		Public Property [Success] As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' An id of 0 is not emitted and reads back as 0.
		''' </summary>
		<DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> Private m_EftAccountId As Int32
		Public Property [EftAccountId] As Int32
			Get
				Return Me.m_EftAccountId
			End Get
			Set(ByVal value As Int32)
				Me.m_EftAccountId = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.SavePolicyHolderEftInfo

	<MessageContract(WrapperName:="SavePolicyHolderEftInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.SavePolicyHolderEftInfo

	<MessageContract(WrapperName:="SavePolicyHolderEftInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
