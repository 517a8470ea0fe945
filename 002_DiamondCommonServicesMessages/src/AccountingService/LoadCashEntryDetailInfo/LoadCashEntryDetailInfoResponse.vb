' Shapes the reply for LoadCashEntryDetailInfo. ResponseData reports whether the lookup succeeded
' and returns five optional detail objects: policy, payment, agency, billing source and suspense
' account. Every member omits its default, so any object left Nothing is absent from the message
' and reads back as Nothing. None of the getters create objects on demand, so callers must
' null-check each one.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Billing

Namespace AccountingService.LoadCashEntryDetailInfo

	''' <summary>
	''' LoadCashEntryDetailInfo Response
	''' </summary>
	<MessageContract(WrapperName:="LoadCashEntryDetailInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' LoadCashEntryDetailInfo Response Data
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(PolicyInfo))>
	<KnownType(GetType(PaymentInfo))>
	<KnownType(GetType(AgencyInfo))>
	<KnownType(GetType(BillingSourceInfo))>
	Public Class ResponseData
		Inherits ResponseDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
		Private m_OperationSuccessful As Boolean

		<DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)> _
		Private m_PolicyInfo As PolicyInfo

		<DataMember(Name:="PaymentInfo", EmitDefaultValue:=False)> _
		Private m_PaymentInfo As PaymentInfo

		<DataMember(Name:="AgencyInfo", EmitDefaultValue:=False)> _
		Private m_AgencyInfo As AgencyInfo

		<DataMember(Name:="BillingSourceInfo", EmitDefaultValue:=False)> _
		Private m_BillingSourceInfo As BillingSourceInfo

		<DataMember(Name:="SuspenseAccount", EmitDefaultValue:=False)> _
		Private m_SuspenseAccount As SuspenseAccount
		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property OperationSuccessful() As Boolean
			Get
				' False is the default and is omitted on the wire, so a reply without this member
				' reads as unsuccessful.
				Return m_OperationSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_OperationSuccessful = value
			End Set
		End Property

		Public Property PolicyInfo() As PolicyInfo
			Get
				' Nothing when the reply carried no policy details.
				Return m_PolicyInfo
			End Get
			Set(ByVal value As PolicyInfo)
				m_PolicyInfo = value
			End Set
		End Property

		Public Property PaymentInfo() As PaymentInfo
			Get
				Return m_PaymentInfo
			End Get
			Set(ByVal value As PaymentInfo)
				m_PaymentInfo = value
			End Set
		End Property

		Public Property AgencyInfo() As AgencyInfo
			Get
				Return m_AgencyInfo
			End Get
			Set(ByVal value As AgencyInfo)
				m_AgencyInfo = value
			End Set
		End Property

		Public Property BillingSourceInfo() As BillingSourceInfo
			Get
				Return m_BillingSourceInfo
			End Get
			Set(ByVal value As BillingSourceInfo)
				m_BillingSourceInfo = value
			End Set
		End Property

		''' <summary>
		''' Typed SuspenseAccount, not the SuspenseAccountInfo declared alongside this operation's
		''' request.
		''' </summary>
		Public Property SuspenseAccount() As SuspenseAccount
			Get
				Return m_SuspenseAccount
			End Get
			Set(ByVal value As SuspenseAccount)
				m_SuspenseAccount = value
			End Set
		End Property
	End Class
End Namespace
