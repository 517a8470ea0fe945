' Message types for applying several payments to policies under one billing account. RequestData
' carries a billing account id and a collection of ApplyCash items. ResponseData returns a success
' flag, print GUIDs, two image numbers and two status flags. Request and Response bind these data
' classes to WCF message contracts by wrapper name. Members holding their default are left out
' when serialized. ResponseData's callbacks keep an empty printGUIDs out of the message, while
' code on both ends gets an empty array rather than Nothing.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace BillingService.ApplyMultiplePaymentsToPoliciesInBillingAccount

	<DataContract()>
	<KnownType(GetType(Common.Objects.Billing.ApplyCash))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Serialization reads this field, not the property. A collection never read through the
		''' getter is still Nothing and is omitted; once the getter has run, an empty collection is
		''' created and sent.
		''' </summary>
		<DataMember(Name:="ApplyCashes", EmitDefaultValue:=False)> Private m_ApplyCashes As Common.Objects.InsCollection(Of Common.Objects.Billing.ApplyCash)
		Public Property [ApplyCashes] As Common.Objects.InsCollection(Of Common.Objects.Billing.ApplyCash)
			Get
				' Lazy creation lets callers add items without a null check. Setting the property
				' to Nothing lasts only until the next read, which creates a fresh empty
				' collection.
				If (Me.m_ApplyCashes Is Nothing) Then
					Me.m_ApplyCashes = New Common.Objects.InsCollection(Of Common.Objects.Billing.ApplyCash)
				End If
				Return Me.m_ApplyCashes
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Billing.ApplyCash))
				Me.m_ApplyCashes = value
			End Set
		End Property

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
		Public Property [BillingAccountId] As Int32
			Get
				Return Me.m_BillingAccountId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingAccountId = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.ApplyMultiplePaymentsToPoliciesInBillingAccount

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
		''' Nothing on a newly constructed object until it is set or until one of the serialization
		''' callbacks below runs.
		''' </summary>
		<DataMember(Name:="printGUIDs", EmitDefaultValue:=False)> Private m_printGUIDs() As String
		Public Property [printGUIDs] As String()
			Get
				Return Me.m_printGUIDs
			End Get
			Set(ByVal value As String())
				Me.m_printGUIDs = value
			End Set
		End Property

		<DataMember(Name:="printImageNum", EmitDefaultValue:=False)> Private m_printImageNum As Int32
		Public Property [printImageNum] As Int32
			Get
				Return Me.m_printImageNum
			End Get
			Set(ByVal value As Int32)
				Me.m_printImageNum = value
			End Set
		End Property

		<DataMember(Name:="ReinstatementImageNum", EmitDefaultValue:=False)> Private m_ReinstatementImageNum As Int32
		Public Property [ReinstatementImageNum] As Int32
			Get
				Return Me.m_ReinstatementImageNum
			End Get
			Set(ByVal value As Int32)
				Me.m_ReinstatementImageNum = value
			End Set
		End Property

        <DataMember(Name:="HasUpgradedROToRenewal", EmitDefaultValue:=False)> Private m_HasUpgradedROToRenewal As Boolean
        Public Property [HasUpgradedROToRenewal] As Boolean
            Get
                Return Me.m_HasUpgradedROToRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.m_HasUpgradedROToRenewal = value
            End Set
        End Property

        <DataMember(Name:="PaymentToProcessorHasDeclined", EmitDefaultValue:=False)> Private m_PaymentToProcessorHasDeclined As Boolean
        Public Property [PaymentToProcessorHasDeclined] As Boolean
            Get
                Return Me.m_PaymentToProcessorHasDeclined
            End Get
            Set(ByVal value As Boolean)
                Me.m_PaymentToProcessorHasDeclined = value
            End Set
        End Property

        #Region "Serialization Callback Methods"
		''' <summary>
		''' Runs before the fields are written. An empty array becomes Nothing, so EmitDefaultValue
		''' False drops the member; a one-element array such as {"a"} is sent unchanged.
		''' </summary>
		<System.Runtime.Serialization.OnSerializingAttribute()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'clear empty arrays
			If Not (Me.m_printGUIDs Is Nothing) Then
				If (Me.m_printGUIDs.Count = 0) Then
					Me.m_printGUIDs = Nothing
				End If
			End If
		End Sub

		''' <summary>
		''' Runs after writing and puts back an empty array, so the sender holds an empty array
		''' instead of the Nothing left by OnSerializingMethod, whether the array started empty or
		''' Nothing.
		''' </summary>
		<System.Runtime.Serialization.OnSerializedAttribute()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'initialize fresh values
			If (Me.m_printGUIDs Is Nothing) Then Me.m_printGUIDs = New String(-1) {}
		End Sub

		''' <summary>
		''' A missing printGUIDs member leaves the field Nothing on the receiver. This turns it into
		''' an empty array so readers can loop over it without a null check.
		''' </summary>
		<System.Runtime.Serialization.OnDeserializedAttribute()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'initialize fresh values
			If (Me.m_printGUIDs Is Nothing) Then Me.m_printGUIDs = New String(-1) {}
		End Sub

        #End Region
    End Class
End Namespace

Namespace BillingService.ApplyMultiplePaymentsToPoliciesInBillingAccount

	<MessageContract(WrapperName:="ApplyMultiplePaymentsToPoliciesInBillingAccount.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.ApplyMultiplePaymentsToPoliciesInBillingAccount

	<MessageContract(WrapperName:="ApplyMultiplePaymentsToPoliciesInBillingAccount.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
