' Defines the message contracts for a billing call that reports a policy's cancellation state.
' ResponseData carries flags, notice codes, status and transaction details and a set of dates,
' Response wraps it for the service, and Request wraps the RequestData type. Every field is
' serialized directly with EmitDefaultValue off. A False, a zero, a default Date or a Nothing
' string is therefore left out of the message and comes back as that same default on the receiving
' side. Three serialization callbacks run around each write and after each read, so the four
' string fields are Nothing on the wire and String.Empty in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Billing

Namespace BillingIntegrationService.GetPolicyCancellationInformation

	''' <summary>
	''' The contract name is set explicitly, so the serialized type is
	''' GetPolicyCancellationInformationResponseData and not the bare class name ResponseData, which
	''' other operations also use in their own namespaces. KnownType adds PremiumCollectionStatus to
	''' the types the serializer accepts for this contract.
	''' </summary>
	<DataContract(Name:="GetPolicyCancellationInformationResponseData")>
	<KnownType(GetType(PremiumCollectionStatus))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success is omitted when False, so a reply that reports failure and one where the flag
		''' was never set look the same on the wire, and both read back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="InNoticeOfLegalCancellation", EmitDefaultValue:=False)>
		Private m_InNoticeOfLegalCancellation As Boolean

		<DataMember(Name:="IsCancelled", EmitDefaultValue:=False)>
		Private m_IsCancelled As Boolean

		<DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)>
		Private m_IsExternalPolicy As Boolean

		''' <summary>
		''' The collection status and both notice codes are written only when they differ from their
		''' type's default value, and an omitted one is restored as that default.
		''' </summary>
		<DataMember(Name:="CollectionStatus", EmitDefaultValue:=False)>
		Private m_CollectionStatus As PremiumCollectionStatus

		<DataMember(Name:="LegalCancellationNoticeCode", EmitDefaultValue:=False)>
		Private m_LegalCancellationNoticeCode As NoticeCode

		<DataMember(Name:="AutomanCancelNoticeCode", EmitDefaultValue:=False)>
		Private m_AutomanCancelNoticeCode As NoticeCode

		''' <summary>
		''' This value is held as an Integer, unlike the Boolean flags, so it is omitted only at
		''' zero and any non-zero value passes through unchanged.
		''' </summary>
		<DataMember(Name:="AutomanCancel", EmitDefaultValue:=False)>
		Private m_AutomanCancel As Integer

		''' <summary>
		''' Each Date field here is omitted while it holds Nothing, which in Visual Basic is
		''' Date.MinValue, so a receiver cannot tell a date left unset from one explicitly set to
		''' that minimum.
		''' </summary>
		<DataMember(Name:="AutomanCancelDate", EmitDefaultValue:=False)>
		Private m_AutomanCancelDate As Date

		<DataMember(Name:="OdenCancellationDate", EmitDefaultValue:=False)>
		Private m_OdenCancellationDate As Date

		<DataMember(Name:="FinalFlatCancellationRollDate", EmitDefaultValue:=False)>
		Private m_FinalFlatCancellationRollDate As Date

		<DataMember(Name:="NonRenewed", EmitDefaultValue:=False)>
		Private m_NonRenewed As Boolean

		<DataMember(Name:="NonRenewedEffectiveDate", EmitDefaultValue:=False)>
		Private m_NonRenewedEffectiveDate As Date

		''' <summary>
		''' PolicyStatusCodeId and ImageStatusCodeId share the Enums.PolicyStatusCode type, so the
		''' policy status and the image status come from the same set of codes, and only the image
		''' status has a description string beside it.
		''' </summary>
		<DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
		Private m_PolicyStatusCodeId As Enums.PolicyStatusCode

		<DataMember(Name:="ImageStatusCodeId", EmitDefaultValue:=False)>
		Private m_ImageStatusCodeId As Enums.PolicyStatusCode

		''' <summary>
		''' This is one of the four strings the serialization callbacks normalize; after any
		''' serialize or deserialize it holds String.Empty, not Nothing, when it had no text.
		''' </summary>
		<DataMember(Name:="ImageStatusCodeDescription", EmitDefaultValue:=False)>
		Private m_ImageStatusCodeDescription As String

		<DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
		Private m_TransactionTypeId As Enums.TransType

		<DataMember(Name:="TransactionTypeDescription", EmitDefaultValue:=False)>
		Private m_TransactionTypeDescription As String

		<DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
		Private m_TransactionEffectiveDate As Date

		<DataMember(Name:="TransactionUserName", EmitDefaultValue:=False)>
		Private m_TransactionUserName As String

		<DataMember(Name:="CancelledDate", EmitDefaultValue:=False)>
		Private m_CancelledDate As Date

		<DataMember(Name:="CancellationEffectiveDate", EmitDefaultValue:=False)>
		Private m_CancellationEffectiveDate As Date

		<DataMember(Name:="FutureCancel", EmitDefaultValue:=False)>
		Private m_FutureCancel As Boolean

		<DataMember(Name:="FutureCancellationDate", EmitDefaultValue:=False)>
		Private m_FutureCancellationDate As Date

		<DataMember(Name:="RewrittenPolicyNumber", EmitDefaultValue:=False)>
		Private m_RewrittenPolicyNumber As String

#Region "Public Properties"

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Property InNoticeOfLegalCancellation As Boolean
			Get
				Return m_InNoticeOfLegalCancellation
			End Get
			Set(ByVal value As Boolean)
				m_InNoticeOfLegalCancellation = value
			End Set
		End Property

		''' <summary>
		''' The brackets only escape the identifier, and IsCancelled is not a reserved word, so they
		''' change nothing.
		''' </summary>
		Public Property [IsCancelled] As Boolean
			Get
				Return m_IsCancelled
			End Get
			Set(ByVal value As Boolean)
				m_IsCancelled = value
			End Set
		End Property

		Public Property IsExternalPolicy As Boolean
			Get
				Return m_IsExternalPolicy
			End Get
			Set(ByVal value As Boolean)
				m_IsExternalPolicy = value
			End Set
		End Property

		Public Property CollectionStatus As PremiumCollectionStatus
			Get
				Return m_CollectionStatus
			End Get
			Set(ByVal value As PremiumCollectionStatus)
				m_CollectionStatus = value
			End Set
		End Property

		Public Property LegalCancellationNoticeCode As NoticeCode
			Get
				Return m_LegalCancellationNoticeCode
			End Get
			Set(ByVal value As NoticeCode)
				m_LegalCancellationNoticeCode = value
			End Set
		End Property

		Public Property AutomanCancelNoticeCode As NoticeCode
			Get
				Return m_AutomanCancelNoticeCode
			End Get
			Set(ByVal value As NoticeCode)
				m_AutomanCancelNoticeCode = value
			End Set
		End Property

		Public Property AutomanCancel As Integer
			Get
				Return m_AutomanCancel
			End Get
			Set(ByVal value As Integer)
				m_AutomanCancel = value
			End Set
		End Property

		Public Property AutomanCancelDate As Date
			Get
				Return m_AutomanCancelDate
			End Get
			Set(ByVal value As Date)
				m_AutomanCancelDate = value
			End Set
		End Property

		Public Property OdenCancellationDate As Date
			Get
				Return m_OdenCancellationDate
			End Get
			Set(ByVal value As Date)
				m_OdenCancellationDate = value
			End Set
		End Property

		Public Property FinalFlatCancellationRollDate As Date
			Get
				Return m_FinalFlatCancellationRollDate
			End Get
			Set(ByVal value As Date)
				m_FinalFlatCancellationRollDate = value
			End Set
		End Property

		Public Property NonRenewed As Boolean
			Get
				Return m_NonRenewed
			End Get
			Set(ByVal value As Boolean)
				m_NonRenewed = value
			End Set
		End Property

		Public Property NonRenewedEffectiveDate As Date
			Get
				Return m_NonRenewedEffectiveDate
			End Get
			Set(ByVal value As Date)
				m_NonRenewedEffectiveDate = value
			End Set
		End Property

		Public Property PolicyStatusCodeId As Enums.PolicyStatusCode
			Get
				Return m_PolicyStatusCodeId
			End Get
			Set(ByVal value As Enums.PolicyStatusCode)
				m_PolicyStatusCodeId = value
			End Set
		End Property

		Public Property ImageStatusCodeId As Enums.PolicyStatusCode
			Get
				Return m_ImageStatusCodeId
			End Get
			Set(ByVal value As Enums.PolicyStatusCode)
				m_ImageStatusCodeId = value
			End Set
		End Property

		Public Property ImageStatusCodeDescription As String
			Get
				Return m_ImageStatusCodeDescription
			End Get
			Set(ByVal value As String)
				m_ImageStatusCodeDescription = value
			End Set
		End Property

		Public Property TransactionTypeId As Enums.TransType
			Get
				Return m_TransactionTypeId
			End Get
			Set(ByVal value As Enums.TransType)
				m_TransactionTypeId = value
			End Set
		End Property

		Public Property TransactionTypeDescription As String
			Get
				Return m_TransactionTypeDescription
			End Get
			Set(ByVal value As String)
				m_TransactionTypeDescription = value
			End Set
		End Property

		Public Property TransactionEffectiveDate As Date
			Get
				Return m_TransactionEffectiveDate
			End Get
			Set(ByVal value As Date)
				m_TransactionEffectiveDate = value
			End Set
		End Property

		Public Property TransactionUserName As String
			Get
				Return m_TransactionUserName
			End Get
			Set(ByVal value As String)
				m_TransactionUserName = value
			End Set
		End Property

		Public Property CancelledDate As Date
			Get
				Return m_CancelledDate
			End Get
			Set(ByVal value As Date)
				m_CancelledDate = value
			End Set
		End Property

		Public Property CancellationEffectiveDate As Date
			Get
				Return m_CancellationEffectiveDate
			End Get
			Set(ByVal value As Date)
				m_CancellationEffectiveDate = value
			End Set
		End Property

		Public Property FutureCancel As Boolean
			Get
				Return m_FutureCancel
			End Get
			Set(ByVal value As Boolean)
				m_FutureCancel = value
			End Set
		End Property

		Public Property FutureCancellationDate As Date
			Get
				Return m_FutureCancellationDate
			End Get
			Set(ByVal value As Date)
				m_FutureCancellationDate = value
			End Set
		End Property

		Public Property RewrittenPolicyNumber As String
			Get
				Return m_RewrittenPolicyNumber
			End Get
			Set(ByVal value As String)
				m_RewrittenPolicyNumber = value
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' Runs just before this object is written. Each of the four strings that is Nothing, empty
		''' or only whitespace is set to Nothing, so EmitDefaultValue leaves its element out. This
		''' changes the live object, so a value of three spaces is gone after serializing, not just
		''' on the wire.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well
			If (String.IsNullOrWhiteSpace(m_ImageStatusCodeDescription)) Then m_ImageStatusCodeDescription = Nothing
			If (String.IsNullOrWhiteSpace(m_TransactionTypeDescription)) Then m_TransactionTypeDescription = Nothing
			If (String.IsNullOrWhiteSpace(m_TransactionUserName)) Then m_TransactionUserName = Nothing
			If (String.IsNullOrWhiteSpace(m_RewrittenPolicyNumber)) Then m_RewrittenPolicyNumber = Nothing
		End Sub

		''' <summary>
		''' Runs right after the write and turns each string that is still Nothing into
		''' String.Empty, so code that reads the object after sending it gets no null. Tracing
		''' ImageStatusCodeDescription of two spaces: OnSerializing makes it Nothing, nothing is
		''' written for it, and this method sets it to String.Empty.
		''' </summary>
		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.
			If (m_ImageStatusCodeDescription Is Nothing) Then m_ImageStatusCodeDescription = String.Empty
			If (m_TransactionTypeDescription Is Nothing) Then m_TransactionTypeDescription = String.Empty
			If (m_TransactionUserName Is Nothing) Then m_TransactionUserName = String.Empty
			If (m_RewrittenPolicyNumber Is Nothing) Then m_RewrittenPolicyNumber = String.Empty
		End Sub

		''' <summary>
		''' Runs after a read has filled the fields. A string whose element was absent stays Nothing
		''' after deserialization and is set to String.Empty here, which matches the state
		''' OnSerialized leaves on the sending side. A new string DataMember needs a line in each of
		''' the three callbacks to get the same treatment.
		''' </summary>
		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_ImageStatusCodeDescription Is Nothing) Then m_ImageStatusCodeDescription = String.Empty
			If (m_TransactionTypeDescription Is Nothing) Then m_TransactionTypeDescription = String.Empty
			If (m_TransactionUserName Is Nothing) Then m_TransactionUserName = String.Empty
			If (m_RewrittenPolicyNumber Is Nothing) Then m_RewrittenPolicyNumber = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' The message contract names its wrapper element GetPolicyCancellationInformationRequest, and
	''' its body type comes from RequestBase over this namespace's RequestData.
	''' </summary>
	<MessageContract(WrapperName:="GetPolicyCancellationInformationRequest")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' Wraps ResponseData under the wrapper element GetPolicyCancellationInformationResponse
	''' through the generic ResponseBase.
	''' </summary>
	<MessageContract(WrapperName:="GetPolicyCancellationInformationResponse")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
