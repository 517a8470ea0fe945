Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

	''' <summary>
	''' Stored in: CreditCardData 
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("connection_company", "CreditCardData", "creditcarddata_id", "creditcarddata_id")> _
	<DataFieldMissing("pcadded_date", "added_date", "security_code")> _
	Partial Public Class CreditCard
		Inherits InsTableObject

		#Region " Private Variables "

		''' <summary>
		''' The creditcarddata_id.
		''' </summary>
		<DataField("creditcarddata_id")>
		<DataMember(Name:="CreditCardDataId", EmitDefaultValue:=False)>
		Protected m_CreditCardDataId As Integer

		''' <summary>
		''' The policy_id.
		''' </summary>
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer

		''' <summary>
		''' The name_id.
		''' </summary>
		<DataField("name_id")>
		<DataMember(Name:="NameId", EmitDefaultValue:=False)>
		Protected m_NameId As Integer

		''' <summary>
		''' The deduction_day.
		''' </summary>
		<DataField("deduction_day")>
		<DataMember(Name:="DeductionDay", EmitDefaultValue:=False)>
		Protected m_DeductionDay As Integer

		''' <summary>
		''' The security_code.
		''' </summary>
		<DataField("security_code")>
		<DataMember(Name:="CVSCode", EmitDefaultValue:=False)>
		Protected m_CVSCode As String = String.Empty

		''' <summary>
		''' The expiration_date.
		''' </summary>
		<DataField("expiration_date")>
		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
		Protected m_ExpirationDate As String = String.Empty

		''' <summary>
		''' The account_num.
		''' </summary>
		<DataField("account_num")>
		<DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
		Protected m_AccountNumber As String = String.Empty

		''' <summary>
		''' The paymentprocessor_id.
		''' </summary>
		<DataField("paymentprocessor_id", True)>
		<DataMember(Name:="CreditCardVendorId", EmitDefaultValue:=False)>
		Protected m_CreditCardVendorId As Integer

		''' <summary>
		''' The address_id.
		''' </summary>
		<DataField("address_id")>
		<DataMember(Name:="AddressId", EmitDefaultValue:=False)>
		Protected m_AddressId As Integer

		''' <summary>
		''' The creditcardtype_id.
		''' </summary>
		<DataField("creditcardtype_id")>
		<DataMember(Name:="CreditCardType", EmitDefaultValue:=False)>
		Protected m_CreditCardType As Integer

		''' <summary>
		''' True if PolicyPayments schema.
		''' </summary>
		Protected m_IsPolicyPayments As Boolean

		''' <summary>
		''' The is_onetime.  
		''' Whether the credit is for a one-time payment or recurring payment.
		''' </summary>
		<DataField("is_onetime")>
		<DataMember(Name:="IsOneTimePayment", EmitDefaultValue:=False)>
		Protected m_IsOneTimePayment As Boolean

		''' <summary>
		''' True if the payment should be held for at least 24 hours before processing.
		''' </summary>
		<DataMember(Name:="PaymentHeldForAtLeast24Hours", EmitDefaultValue:=False)>
		Protected m_PaymentHeldForAtLeast24Hours As Boolean


		''' <summary>
		''' Customer Profile Id obtained after processing the first transaction to the payment processor.
		''' </summary>
		<DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
		Protected m_CustomerProfileId As String

		''' <summary>
		''' Payment Profile Id obtained after processing the first transaction to the payment processor.
		''' </summary>
		<DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
		Protected m_PaymentProfileId As String

		''' <summary>
		''' The IgnoreFee.
		''' </summary>
		<DataMember(Name:="IgnoreFee", EmitDefaultValue:=False)>
		Protected m_IgnoreFee As Boolean

		''' <summary>
		''' The NameOnCard.
		''' </summary>
		<DataMember(Name:="NameOnCard", EmitDefaultValue:=False)>
		Protected m_NameOnCard As Name

		''' <summary>
		''' The Address.
		''' </summary>
		<DataMember(Name:="Address", EmitDefaultValue:=False)>
		Protected m_Address As Address

		''' <summary>
		''' The CreditCardReturnData.
		''' </summary>
		<DataMember(Name:="CreditCardReturnData", EmitDefaultValue:=False)>
		Protected m_CreditCardReturnData As CreditCardReturnData

		''' <summary>
		''' The Credit Card Holder object
		''' </summary>
		<DataMember(Name:="CreditCardHolder", EmitDefaultValue:=False)>
		Protected m_CardHolder As CardHolder

		#End Region

		#Region "Constructors"

		''' <summary>
		''' Default constructor.
		''' </summary>
		Public Sub New()
			' Deserialization runs neither this constructor nor the field initializers. CVSCode,
			' ExpirationDate and AccountNumber absent from the payload are Nothing until
			' OnDeserializedMethod sets them to String.Empty.
			MyBase.New()
		End Sub

		#End Region

		#Region "Public Properties"

		''' <summary>
		''' Gets or sets the CreditCardDataId.
		''' </summary>
		Public Property CreditCardDataId As Integer
			Get
				Return m_CreditCardDataId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CreditCardDataId, value, "CreditCardDataId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PolicyId.
		''' </summary>
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the NameId.
		''' </summary>
		Public Property NameId As Integer
			Get
				Return m_NameId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_NameId, value, "NameId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the DeductionDay.
		''' </summary>
		Public Property DeductionDay As Integer
			Get
				Return m_DeductionDay
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_DeductionDay, value, "DeductionDay", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CVSCode.  
		''' </summary>
		Public Property CVSCode As String
			Get
				Return m_CVSCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CVSCode, value, "CVSCode", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ExpirationDate.
		''' </summary>
		Public Property ExpirationDate As String
			Get
				Return m_ExpirationDate
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the AccountNumber.  
		''' </summary>
		Public Property AccountNumber As String
			Get
				Return m_AccountNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AccountNumber, value, "AccountNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CreditCardVendorId.
		''' </summary>
		Public Property CreditCardVendorId As Integer
			Get
				Return m_CreditCardVendorId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CreditCardVendorId, value, "CreditCardVendorId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the AddressId.
		''' </summary>
		Public Property AddressId As Integer
			Get
				Return m_AddressId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_AddressId, value, "AddressId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CreditCardType.
		''' </summary>
		Public Property CreditCardType As Integer
			Get
				Return m_CreditCardType
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CreditCardType, value, "CreditCardType", True)
			End Set
		End Property

		''' <summary>
		''' True if PolicyPayments schema.
		''' </summary>
		Public Property IsPolicyPayments As Boolean
			Get
				' m_IsPolicyPayments carries no DataMember, so data contract serialization leaves
				' it out and it reads False on any deserialized card.
				Return m_IsPolicyPayments
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_IsPolicyPayments, value, "IsPolicyPayments", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the IsOneTimePayment.
		''' </summary>
		Public Property IsOneTimePayment As Boolean
			Get
				Return m_IsOneTimePayment
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_IsOneTimePayment, Value, "IsOneTimePayment", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PaymentHeldForAtLeast24Hours.
		''' </summary>
		Public Property PaymentHeldForAtLeast24Hours As Boolean
			Get
				Return m_PaymentHeldForAtLeast24Hours
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_PaymentHeldForAtLeast24Hours, Value, "PaymentHeldForAtLeast24Hours", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CustomerProfileId.
		''' </summary>
		Public Property CustomerProfileId As String
			Get
				Return m_CustomerProfileId
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_CustomerProfileId, Value, "CustomerProfileId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PaymentProfileId.
		''' </summary>
		Public Property PaymentProfileId As String
			Get
				Return m_PaymentProfileId
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_PaymentProfileId, Value, "PaymentProfileId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the IgnoreFee.
		''' </summary>
		Public Property IgnoreFee As Boolean
			Get
				Return m_IgnoreFee
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_IgnoreFee, value, "IgnoreFee", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the NameOnCard.
		''' </summary>
		Public Property NameOnCard As Name
			Get
				Return m_NameOnCard
			End Get
			Set(ByVal value As Name)
				SetFieldValue(m_NameOnCard, value, "NameOnCard", False)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Address.
		''' </summary>
		Public Property Address As Address
			Get
				Return m_Address
			End Get
			Set(ByVal value As Address)
				SetFieldValue(m_Address, value, "Address", False)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CreditCardReturnData.
		''' </summary>
		Public Property CreditCardReturnData As CreditCardReturnData
			Get
				Return m_CreditCardReturnData
			End Get
			Set(ByVal value As CreditCardReturnData)
				SetFieldValue(m_CreditCardReturnData, value, "CreditCardReturnData", False)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CardHolder.
		''' </summary>
		Public Property CreditCardHolder As CardHolder
			Get
				' The getter never returns Nothing. A missing holder is created on first read and
				' stored in the field directly, not through SetFieldValue, and ResetIsChanged is
				' called on it before it is returned. Serialization reads the field, so a card
				' whose holder was never read serializes without one.
				If m_CardHolder Is Nothing Then
					m_CardHolder = New CardHolder
					m_CardHolder.ResetIsChanged()
				End If
				Return m_CardHolder
			End Get
			Set(ByVal value As CardHolder)
				SetFieldValue(m_CardHolder, value, "CreditCardHolder", False)
			End Set
		End Property

		#End Region

		#Region "Overrides"

		''' <summary>
		''' Is New
		''' </summary>
		Public Overrides ReadOnly Property IsNew() As Boolean
			Get
				' A card is new only while CreditCardDataId is 0. Because 0 is also omitted by
				' EmitDefaultValue:=False, a new card serializes without CreditCardDataId and is
				' still new after deserializing.
				Return (Me.CreditCardDataId = 0)
			End Get
		End Property

		''' <summary>
		''' CreditCardDataId is kept, so IsNew stays False for a saved card. Type and vendor become
		''' -1 rather than 0, so unlike DeductionDay they are still written when serializing.
		''' PolicyId, NameId, AddressId, the profile ids, IsOneTimePayment, NameOnCard, Address and
		''' CreditCardReturnData are left as they are.
		''' </summary>
		Public Sub Clear()
			'Do not clear CreditCardDataId
			Me.CreditCardType = -1
			AccountNumber = String.Empty
			CreditCardVendorId = -1
			DeductionDay = 0
			ExpirationDate = String.Empty
			CVSCode = String.Empty

			' Reading CreditCardHolder creates an empty holder if none existed, so a holder is
			' present after Clear.
			If Me.CreditCardHolder IsNot Nothing Then _
				Me.CreditCardHolder.Clear()
		End Sub

		''' <summary>
		''' Gets the Children. 
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				' Built once and cached. The field is NonSerialized and has no DataMember, so a
				' deserialized card starts with Nothing here and rebuilds the list on first
				' access.
				If m_Children Is Nothing Then
					m_Children = New Children(Of CreditCard)(MyBase.Children)
					' Each entry registers a child under the same name its setter passes to
					' SetFieldValue, together with a getter and setter used to reach it.
					m_Children.Add(Of Name)("NameOnCard", Function(x) x.NameOnCard, Sub(x, y) x.NameOnCard = y)
					m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
					m_Children.Add(Of CreditCardReturnData)("CreditCardReturnData", Function(x) x.CreditCardReturnData, Sub(x, y) x.CreditCardReturnData = y)
					' This entry's getter is the CreditCardHolder property, so reading this child
					' creates an empty CardHolder when none exists.
					m_Children.Add(Of CardHolder)("CreditCardHolder", Function(x) x.CreditCardHolder, Sub(x, y) x.CreditCardHolder = y)
				End If
				Return m_Children
			End Get
		End Property
		<NonSerialized()> _
		Private m_Children As Children(Of CreditCard)

		#End Region

		#Region "Serialization Methods"

		''' <summary>
		''' Blank card fields become Nothing so EmitDefaultValue:=False leaves them out. For
		''' example, an AccountNumber of "" produces no AccountNumber element. CustomerProfileId is
		''' not normalised and is written as it stands.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_CVSCode) Then
				m_CVSCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ExpirationDate) Then
				m_ExpirationDate = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AccountNumber) Then
				m_AccountNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then
				m_PaymentProfileId = Nothing
			End If

		End Sub

		''' <summary>
		''' Restores String.Empty after writing. Fields that held only whitespace remain "" rather
		''' than their earlier text.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_CVSCode Is Nothing Then
				m_CVSCode = String.Empty
			End If
			If m_ExpirationDate Is Nothing Then
				m_ExpirationDate = String.Empty
			End If
			If m_AccountNumber Is Nothing Then
				m_AccountNumber = String.Empty
			End If
			If m_PaymentProfileId Is Nothing Then
				m_PaymentProfileId = String.Empty
			End If

		End Sub

		''' <summary>
		''' Needed because the field initializers do not run on deserialization. Without it, an
		''' omitted CVSCode, ExpirationDate or AccountNumber would be Nothing instead of
		''' String.Empty.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_CVSCode Is Nothing Then
				m_CVSCode = String.Empty
			End If
			If m_ExpirationDate Is Nothing Then
				m_ExpirationDate = String.Empty
			End If
			If m_AccountNumber Is Nothing Then
				m_AccountNumber = String.Empty
			End If
			If m_PaymentProfileId Is Nothing Then
				m_PaymentProfileId = String.Empty
			End If
		End Sub

		#End Region

	End Class


End Namespace
