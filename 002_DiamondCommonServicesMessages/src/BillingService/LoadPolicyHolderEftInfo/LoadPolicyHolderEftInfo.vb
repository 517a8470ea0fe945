' Message types for loading a policyholder's EFT account details. RequestData sends a policy id,
' and ResponseData returns a success flag and a collection of EftAccountPolicyHolder records.
' Request and Response attach these data classes to WCF message contracts by wrapper name, and
' default-valued members are dropped when serialized.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.LoadPolicyHolderEftInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		Public Property [PolicyId] As Int32
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Int32)
				Me.m_PolicyId = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.LoadPolicyHolderEftInfo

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

		<DataMember(Name:="EftAccountPolicyHolder", EmitDefaultValue:=False)> Private m_EftAccountPolicyHolder As Common.Objects.InsCollection(Of Common.Objects.EFT.EftAccountPolicyHolder)
		Public Property [EftAccountPolicyHolder] As Common.Objects.InsCollection(Of Common.Objects.EFT.EftAccountPolicyHolder)
			Get
				' Created on first read so a caller can loop over or add to the collection without
				' a null check. Since the serializer reads the field, an untouched collection is
				' omitted, while one created here is sent even if it is empty.
				If (Me.m_EftAccountPolicyHolder Is Nothing) Then
					Me.m_EftAccountPolicyHolder = New Common.Objects.InsCollection(Of Common.Objects.EFT.EftAccountPolicyHolder)
				End If
				Return Me.m_EftAccountPolicyHolder
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.EFT.EftAccountPolicyHolder))
				Me.m_EftAccountPolicyHolder = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.LoadPolicyHolderEftInfo

	<MessageContract(WrapperName:="LoadPolicyHolderEftInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.LoadPolicyHolderEftInfo

	<MessageContract(WrapperName:="LoadPolicyHolderEftInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
