' Defines the messages for a billing preview of a decoupled policy. The caller describes a policy
' term, its pay plan, the transaction and the premiums in RequestData, and the service returns
' future items and a down payment in ResponseData. Request and Response wrap these data objects as
' WCF message contracts. Every data member uses EmitDefaultValue False, so zero integers, zero
' decimals, False and Nothing are left out of the XML and read back as those same defaults. A
' receiver therefore cannot tell an unset Id from one set to 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy



Namespace BillingService.GetBillingPreviewForDecoupledPolicy
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		''' <summary>
		''' The effective and expiration dates bound the term being previewed; nothing in this class
		''' checks that the first comes before the second.
		''' </summary>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
		Private m_EffectiveDate As InsDateTime

		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
		Private m_ExpirationDate As InsDateTime

		<DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)> _
		Private m_BillingPayplanId As Integer

		<DataMember(Name:="TransactionTypeID", EmitDefaultValue:=False)> _
		Private m_TransactionTypeID As Integer

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
		Private m_RenewalVersion As Integer

		''' <summary>
		''' The three premium amounts are independent fields, and none is computed from another
		''' here; a premium of 0D travels the same way as one that was never set.
		''' </summary>
		<DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)> _
		Private m_FullTermPremium As Decimal

		<DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> _
		Private m_WrittenPremium As Decimal

		<DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)> _
		Private m_AnnualPremium As Decimal

		''' <summary>
		''' DeductionDay is a plain Integer with no range check here, so any value, including 0 or a
		''' number above 31, is passed through as set.
		''' </summary>
		<DataMember(Name:="DeductionDay", EmitDefaultValue:=False)> _
		Private m_DeductionDay As Integer

		<DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
		Private m_TransReasonId As Integer

		<DataMember(Name:="PolicyTermTypeId", EmitDefaultValue:=False)> _
		Private m_PolicyTermTypeId As Integer

		''' <summary>
		''' The policy Image object is sent whole; when it is Nothing, the element is left out and
		''' the receiver gets Nothing.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Image

		Public Sub New()
		End Sub

		Public Property EffectiveDate() As InsDateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(value As InsDateTime)
				m_EffectiveDate = value
			End Set
		End Property

		Public Property ExpirationDate() As InsDateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(value As InsDateTime)
				m_ExpirationDate = value
			End Set
		End Property

		Public Property BillingPayplanId() As Integer
			Get
				Return m_BillingPayplanId
			End Get
			Set(value As Integer)
				m_BillingPayplanId = value
			End Set
		End Property

		Public Property TransactionTypeID() As Integer
			Get
				Return m_TransactionTypeID
			End Get
			Set(value As Integer)
				m_TransactionTypeID = value
			End Set
		End Property

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property RenewalVersion() As Integer
			Get
				Return m_RenewalVersion
			End Get
			Set(value As Integer)
				m_RenewalVersion = value
			End Set
		End Property

		Public Property FullTermPremium() As Decimal
			Get
				Return m_FullTermPremium
			End Get
			Set(value As Decimal)
				m_FullTermPremium = value
			End Set
		End Property

		Public Property WrittenPremium() As Decimal
			Get
				Return m_WrittenPremium
			End Get
			Set(value As Decimal)
				m_WrittenPremium = value
			End Set
		End Property

		Public Property AnnualPremium() As Decimal
			Get
				Return m_AnnualPremium
			End Get
			Set(value As Decimal)
				m_AnnualPremium = value
			End Set
		End Property

		Public Property DeductionDay() As Integer
			Get
				Return m_DeductionDay
			End Get
			Set(value As Integer)
				m_DeductionDay = value
			End Set
		End Property

		Public Property TransReasonId() As Integer
			Get
				Return m_TransReasonId
			End Get
			Set(value As Integer)
				m_TransReasonId = value
			End Set
		End Property

		Public Property PolicyTermTypeId() As Integer
			Get
				Return m_PolicyTermTypeId
			End Get
			Set(value As Integer)
				m_PolicyTermTypeId = value
			End Set
		End Property

		Public Property Image() As Image
			Get
				Return m_Image
			End Get
			Set(value As Image)
				m_Image = value
			End Set
		End Property

	End Class

	<DataContract()> _
   Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' Futures is created with the object on the sender, but the setter can replace it,
		''' including with Nothing, which is then omitted from the message.
		''' </summary>
		<DataMember(Name:="Futures", EmitDefaultValue:=False)> _
		Private m_Futures As New InsCollection(Of Future)

		''' <summary>
		''' A down payment of 0D is dropped from the message and arrives as 0D.
		''' </summary>
		<DataMember(Name:="DownPaymentAmount", EmitDefaultValue:=False)> _
		Private m_DownPaymentAmount As Decimal

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Property Futures() As InsCollection(Of Future)
			Get
				Return m_Futures
			End Get
			Set(ByVal value As InsCollection(Of Future))
				m_Futures = value
			End Set
		End Property

		Public Property DownPaymentAmount() As Decimal
			Get
				Return m_DownPaymentAmount
			End Get
			Set(value As Decimal)
				m_DownPaymentAmount = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Request and Response only bind the data classes to the generic bases. WrapperName fixes the
	''' wrapping element names in the SOAP body, so changing them changes the wire contract.
	''' </summary>
	<MessageContract(WrapperName:="GetBillingPreviewForDecoupledPolicy.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetBillingPreviewForDecoupledPolicy.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
