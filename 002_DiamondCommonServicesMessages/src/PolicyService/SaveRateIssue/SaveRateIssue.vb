' Defines the request and response messages for the SaveRateIssue operation on a policy Image. The
' request repeats SaveRate's Image, PackagePartNumsToSave, UpdatedPackagePart and
' ValidationScreenType members under the same wire names. It adds flags for an out-of-sequence
' transaction, cash transfer, returning the issued image and paying before issuance, plus an
' ApplyCash payment record. The response adds IssueSuccessful beside SaveSuccessful and
' RateSuccessful. Every member is left out of the message while it holds its default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SaveRateIssue

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region "Private Data"

		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private m_Image As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' A Nothing list is omitted and an empty list is written; see the getter for how a read
		''' replaces Nothing.
		''' </summary>
		<DataMember(Name:="PackagePartNumsToSave", EmitDefaultValue:=False)>
		Private m_PackagePartNumsToSave As List(Of Diamond.Common.Objects.IdValue)

		''' <summary>
		''' Each Boolean option in this request is sent only when True, so the receiver reads False
		''' for any flag the sender left unset.
		''' </summary>
		<DataMember(Name:="TransactionIsOutofSequence", EmitDefaultValue:=False)>
		Private m_TransactionIsOutofSequence As Boolean

		<DataMember(Name:="TransferCash", EmitDefaultValue:=False)>
		Private m_TransferCash As Boolean

		''' <summary>
		''' Omitted when Nothing, so the service receives Nothing when no updated part is supplied.
		''' </summary>
		<DataMember(Name:="UpdatedPackagePart", EmitDefaultValue:=False)>
		Private m_UpdatedPackagePart As PackagePart

		<DataMember(Name:="ReturnIssuedImage", EmitDefaultValue:=False)>
		Private m_ReturnIssuedImage As Boolean

		''' <summary>
		''' A value of 0 is not written and reads back as 0.
		''' </summary>
		<DataMember(Name:="ValidationScreenType", EmitDefaultValue:=False)>
		Private m_ValidationScreenType As Integer

		''' <summary>
		''' Payment record taken from the billing objects rather than the policy ones. It is omitted
		''' when Nothing.
		''' </summary>
		<DataMember(Name:="PaymentInformation", EmitDefaultValue:=False)>
		Private m_PaymentInformation As Diamond.Common.Objects.Billing.ApplyCash

		''' <summary>
		''' Like the other option flags, this one reaches the wire only when True.
		''' </summary>
		<DataMember(Name:="MakePaymentBeforeIssuance", EmitDefaultValue:=False)>
		Private m_MakePaymentBeforeIssuance As Boolean

		#End Region

		#Region "Properties"

		Public Property Image() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property

		Public Property PackagePartNumsToSave() As List(Of Diamond.Common.Objects.IdValue)
			Get
				' Creates an empty list on first read, so callers never see Nothing. Because the
				' serializer reads the field directly, a list is put on the wire only once
				' something has set the field or read this property.
				If m_PackagePartNumsToSave Is Nothing Then m_PackagePartNumsToSave = New List(Of Diamond.Common.Objects.IdValue)
				Return m_PackagePartNumsToSave
			End Get
			Set(ByVal value As List(Of Diamond.Common.Objects.IdValue))
				m_PackagePartNumsToSave = value
			End Set
		End Property

		Public Property TransactionIsOutofSequence() As Boolean
			Get
				Return m_TransactionIsOutofSequence
			End Get
			Set(ByVal value As Boolean)
				m_TransactionIsOutofSequence = value
			End Set
		End Property

		Public Property TransferCash() As Boolean
			Get
				Return m_TransferCash
			End Get
			Set(ByVal value As Boolean)
				m_TransferCash = value
			End Set
		End Property

		Public Property UpdatedPackagePart() As PackagePart
			Get
				Return m_UpdatedPackagePart
			End Get
			Set(ByVal value As PackagePart)
				m_UpdatedPackagePart = value
			End Set
		End Property


		''' <summary>
		''' 	This property allows the client to specifiy if the Issued PolicyImage should pass back after Issuance of the PolicyImage.
		''' 	This will allow the transaction to be completed without making any more calls to the Server
		''' </summary>
		Public Property ReturnIssuedImage() As Boolean
			Get
				Return Me.m_ReturnIssuedImage
			End Get
			Set(ByVal value As Boolean)
				Me.m_ReturnIssuedImage = value
			End Set
		End Property

		Public Property ValidationScreenType() As Integer
			Get
				Return m_ValidationScreenType
			End Get
			Set(ByVal value As Integer)
				m_ValidationScreenType = value
			End Set
		End Property

		Public Property PaymentInformation() As Diamond.Common.Objects.Billing.ApplyCash
			Get
				Return m_PaymentInformation
			End Get
			Set(ByVal value As Diamond.Common.Objects.Billing.ApplyCash)
				m_PaymentInformation = value
			End Set
		End Property

		Public Property MakePaymentBeforeIssuance() As Boolean
			Get
				Return m_MakePaymentBeforeIssuance
			End Get
			Set(ByVal value As Boolean)
				m_MakePaymentBeforeIssuance = value
			End Set
		End Property

		#End Region

	End Class


	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region "Private Data"

		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private m_Image As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' SaveSuccessful, RateSuccessful and IssueSuccessful are each written only when True, so a
		''' False flag and a missing element read the same.
		''' </summary>
		<DataMember(Name:="SaveSuccessful", EmitDefaultValue:=False)>
		Private m_SaveSuccessful As Boolean

		<DataMember(Name:="RateSuccessful", EmitDefaultValue:=False)>
		Private m_RateSuccessful As Boolean

		<DataMember(Name:="IssueSuccessful", EmitDefaultValue:=False)>
		Private m_IssueSuccessful As Boolean

		#End Region

		#Region "Properties"

		Public Property Image() As Diamond.Common.Objects.Policy.Image
			Get
				Return Me.m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				Me.m_Image = value
			End Set
		End Property

		Public Property SaveSuccessful() As Boolean
			Get
				Return m_SaveSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_SaveSuccessful = value
			End Set
		End Property

		Public Property RateSuccessful() As Boolean
			Get
				Return m_RateSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_RateSuccessful = value
			End Set
		End Property

		Public Property IssueSuccessful() As Boolean
			Get
				Return m_IssueSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_IssueSuccessful = value
			End Set
		End Property

		#End Region

	End Class


	''' <summary>
	''' The wrapper names fix the SOAP element names for this operation's two messages.
	''' </summary>
	<MessageContract(WrapperName:="SaveRateIssue.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveRateIssue.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
