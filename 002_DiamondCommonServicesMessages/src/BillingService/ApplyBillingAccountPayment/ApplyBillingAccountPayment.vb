' Defines the messages for applying a payment to a billing account. The request carries an
' ApplyCash object and an optional EnlistmentValidation. The response returns a success flag,
' print GUIDs, two image numbers and two status flags. Three serialization callbacks on the
' response keep printGUIDs out of the wire when it is empty, yet leave it a non-null array in
' memory. OnSerializing runs before the fields are written and OnSerialized runs after.
' OnDeserialized runs once an incoming message has been read.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Linq
Namespace BillingService.ApplyBillingAccountPayment

	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Billing.ApplyCash))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ApplyCash", EmitDefaultValue:=False)>
		Private m_ApplyCash As Diamond.Common.Objects.Billing.ApplyCash

		Public Property ApplyCash As Diamond.Common.Objects.Billing.ApplyCash
			Get
				If m_ApplyCash Is Nothing Then m_ApplyCash = New Diamond.Common.Objects.Billing.ApplyCash
				Return m_ApplyCash
			End Get
			Set
				m_ApplyCash = Value
			End Set
		End Property

		''' <summary>
		''' The DataMember attribute sits on an auto-property, so the member name is the property
		''' name. A Nothing value is omitted from the message.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property EnlistmentValidation As DiamondValidation

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' Has no lazy getter, so before any serialization or deserialization callback has run,
		''' printGUIDs can still return Nothing.
		''' </summary>
		<DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
		Private m_printGUIDs() As String

		<DataMember(Name:="printImageNum", EmitDefaultValue:=False)>
		Private m_printImageNum As Integer

		<DataMember(Name:="ReinstatementImageNum", EmitDefaultValue:=False)>
		Private m_ReinstatementImageNum As Integer

		<DataMember(Name:="HasUpgradedROToRenewal", EmitDefaultValue:=False)>
		Private m_HasUpgradedROToRenewal As Boolean

		''' <summary>
		''' Like the other Boolean members, a False value is not written and reads back as False.
		''' </summary>
		<DataMember(Name:="PaymentToProcessorHasDeclined", EmitDefaultValue:=False)>
		Private m_PaymentToProcessorHasDeclined As Boolean

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = Value
			End Set
		End Property

		Public Property printGUIDs As String()
			Get
				Return Me.m_printGUIDs
			End Get
			Set
				Me.m_printGUIDs = Value
			End Set
		End Property

		Public Property printImageNum As Integer
			Get
				Return Me.m_printImageNum
			End Get
			Set
				Me.m_printImageNum = Value
			End Set
		End Property

		Public Property ReinstatementImageNum As Integer
			Get
				Return Me.m_ReinstatementImageNum
			End Get
			Set
				Me.m_ReinstatementImageNum = Value
			End Set
		End Property

		Public Property HasUpgradedROToRenewal As Boolean
			Get
				Return Me.m_HasUpgradedROToRenewal
			End Get
			Set
				Me.m_HasUpgradedROToRenewal = Value
			End Set
		End Property

		Public Property PaymentToProcessorHasDeclined As Boolean
			Get
				Return Me.m_PaymentToProcessorHasDeclined
			End Get
			Set
				Me.m_PaymentToProcessorHasDeclined = Value
			End Set
		End Property

		''' <summary>
		''' Runs just before the fields are written. An empty array is turned into Nothing so
		''' EmitDefaultValue drops it. For example, an array of length 0 becomes Nothing and
		''' produces no element, while a length-2 array is written unchanged.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Count here resolves to the System.Linq extension method on the array.
			If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then m_printGUIDs = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts back an empty array, so the object is never left holding
		''' Nothing. A field that was Nothing before serialization also ends up as an empty array.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
		End Sub

		''' <summary>
		''' An incoming message without printGUIDs leaves the field Nothing. This replaces it with
		''' an empty array, so readers can loop over it without a null check.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
		End Sub
	End Class

	<MessageContract(WrapperName:="ApplyBillingAccountPayment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ApplyBillingAccountPayment.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
