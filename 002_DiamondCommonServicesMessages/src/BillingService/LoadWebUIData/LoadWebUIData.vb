' Defines the messages that load billing data for a web user interface of one policy. The caller
' identifies the policy by Id, image number, term and version, and can also pass the whole Policy
' object. It adds the transaction type, the policy status code and whether account detail is
' shown. The service returns a Billing.Data object and a list of transaction types. Three
' KnownType entries let the serializer accept Billing.Data, the static data Adjustment type and
' TransactionType in the response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.StaticDataManager.Objects.SystemData.Billing
Imports Diamond.Common.Objects.Policy

Namespace BillingService.LoadWebUIData
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
		Private m_PolicyTermId As Integer

		''' <summary>
		''' False is dropped from the message and read back as False, so account detail stays off
		''' unless the caller sets it.
		''' </summary>
		<DataMember(Name:="ShowAccountDetail", EmitDefaultValue:=False)> _
		Private m_ShowAccountDetail As Boolean

		''' <summary>
		''' The full name with Global is needed because, inside this class, the name Policy resolves
		''' to the Policy property and not to the imported namespace.
		''' </summary>
		<DataMember(Name:="Policy", EmitDefaultValue:=False)> _
		Private m_Policy As Global.Diamond.Common.Objects.Policy.Policy

		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Integer

		<DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> _
		Private m_TransactionTypeId As Integer

		<DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
		Private m_PolicyStatusCodeId As Integer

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

		Public Property PolicyTermId() As Integer
			Get
				Return m_PolicyTermId
			End Get
			Set(ByVal value As Integer)
				m_PolicyTermId = value
			End Set
		End Property

		Public Property ShowAccountDetail() As Boolean
			Get
				Return m_ShowAccountDetail
			End Get
			Set(ByVal value As Boolean)
				m_ShowAccountDetail = value
			End Set
		End Property

		Public Property Policy() As Global.Diamond.Common.Objects.Policy.Policy
			Get
				Return m_Policy
			End Get
			Set(value As Global.Diamond.Common.Objects.Policy.Policy)
				m_Policy = value
			End Set
		End Property

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Property TransactionTypeId() As Integer
			Get
				Return m_TransactionTypeId
			End Get
			Set(value As Integer)
				m_TransactionTypeId = value
			End Set
		End Property

		Public Property PolicyStatusCodeId() As Integer
			Get
				Return m_PolicyStatusCodeId
			End Get
			Set(value As Integer)
				m_PolicyStatusCodeId = value
			End Set
		End Property

	End Class

	<DataContract()> <KnownType(GetType(Billing.Data))> <KnownType(GetType(Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment))> <KnownType(GetType(TransactionType))> _
  Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="Transactions", EmitDefaultValue:=False)> _
		Private m_Transactions As New InsCollection(Of TransactionType)

		''' <summary>
		''' BillingData has no default instance and is Nothing when the service leaves it unset.
		''' </summary>
		<DataMember(Name:="BillingData", EmitDefaultValue:=False)> _
		Private m_BillingData As Billing.Data

		Public Property Transactions() As InsCollection(Of TransactionType)
			Get
				' The serializer does not run field initializers when it builds this object, so
				' after reading a message without Transactions the field is Nothing. The getter
				' then creates an empty collection, and it does the same after the setter assigns
				' Nothing, so readers never get Nothing from this property.
				If (m_Transactions Is Nothing) Then
					m_Transactions = New InsCollection(Of TransactionType)
				End If
				Return m_Transactions
			End Get
			Set(ByVal value As InsCollection(Of TransactionType))
				m_Transactions = value
			End Set
		End Property

		Public Property BillingData() As Billing.Data
			Get
				Return m_BillingData
			End Get
			Set(value As Billing.Data)
				m_BillingData = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadWebUIData.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadWebUIData.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
