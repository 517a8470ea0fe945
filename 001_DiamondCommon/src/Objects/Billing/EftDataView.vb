' Holds one flat record of EFT billing data: company and payer bank details, agency, policy and
' claim identifiers, an amount, a transaction code and a due date. Each field carries a DataField
' source name alongside the class-level DataLoader attribute, and a DataMember name for
' data-contract serialization. Every property setter passes its field to the inherited
' SetFieldValue. Three serialization hooks keep string fields non-null for code that uses the
' object, while letting blank values drop out of the serialized form. OnSerializing nulls blanks
' before writing, OnSerialized restores empty strings afterwards, and OnDeserialized does the same
' for a received copy.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
	''' <summary>
	'''   Class contains EFT billing information for a company.
	''' </summary>
	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<Attributes.DataLoader("Connection_Company", "vEftData")>
	Public Class EftDataView
		Inherits InsObject

#Region " Constructors "
		''' <summary>
		'''   Instantiates class <see cref="EftDataView" />.
		''' </summary>
		Public Sub New()
			' Field initializers give most string fields String.Empty on a new instance.
			' m_BankNumber, m_BranchNumber and m_BankAccountHolderName have no initializer and
			' start as Nothing.
			MyBase.New()
		End Sub
#End Region

#Region " Serialization Methods "
		''' <summary>
		'''   Prepare object for serialization.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Every DataMember here uses EmitDefaultValue False, so turning a blank string into
			' Nothing makes the serializer leave that member out instead of writing an empty or
			' whitespace value. For example, BankName "   " becomes Nothing and is omitted.
			' OnSerialized then sets it to "", so the live object ends with "" rather than the
			' original spaces.
			If String.IsNullOrWhiteSpace(m_EftCode) Then
				m_EftCode = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_BankName) Then
				m_BankName = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_CompanyAccountNumber) Then
				m_CompanyAccountNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_CompanyRoutingNumber) Then
				m_CompanyRoutingNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_FederalTaxID) Then
				m_FederalTaxID = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_CompanyName) Then
				m_CompanyName = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_Name) Then
				m_Name = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_AccountNumber) Then
				m_AccountNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_RoutingNumber) Then
				m_RoutingNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_PolicyInfo) Then
				m_PolicyInfo = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_IdNumber) Then
				m_IdNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_AgencyCode) Then
				m_AgencyCode = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
				m_PolicyNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_TaxNum) Then
				m_TaxNum = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_AgencyName) Then
				m_AgencyName = Nothing
			End If

			' DueDate is an InsDateTime, so it is tested with its own IsEmpty method instead of a
			' string check and put into its nothing state before writing, mirroring the string
			' fields.
			If m_DueDate.IsEmpty() Then
				m_DueDate.SetToNothing()
			End If

			If String.IsNullOrWhiteSpace(m_BranchNumber) Then
				m_BranchNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_BankNumber) Then
				m_BankNumber = Nothing
			End If
		End Sub

		''' <summary>
		'''   Prepare object for client use.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Runs after the object has been written and undoes the nulls set by OnSerializing, so
			' the same instance stays usable with empty strings. Without this hook, a sent object
			' would keep Nothing in every field that was blank.
			If m_EftCode Is Nothing Then
				m_EftCode = String.Empty
			End If

			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If

			If m_BankName Is Nothing Then
				m_BankName = String.Empty
			End If

			If m_CompanyAccountNumber Is Nothing Then
				m_CompanyAccountNumber = String.Empty
			End If

			If m_CompanyRoutingNumber Is Nothing Then
				m_CompanyRoutingNumber = String.Empty
			End If

			If m_FederalTaxID Is Nothing Then
				m_FederalTaxID = String.Empty
			End If

			If m_CompanyName Is Nothing Then
				m_CompanyName = String.Empty
			End If

			If m_Name Is Nothing Then
				m_Name = String.Empty
			End If

			If m_AccountNumber Is Nothing Then
				m_AccountNumber = String.Empty
			End If

			If m_RoutingNumber Is Nothing Then
				m_RoutingNumber = String.Empty
			End If

			If m_PolicyInfo Is Nothing Then
				m_PolicyInfo = String.Empty
			End If

			If m_IdNumber Is Nothing Then
				m_IdNumber = String.Empty
			End If

			If m_AgencyCode Is Nothing Then
				m_AgencyCode = String.Empty
			End If

			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If

			If m_TaxNum Is Nothing Then
				m_TaxNum = String.Empty
			End If

			If m_AgencyName Is Nothing Then
				m_AgencyName = String.Empty
			End If

			' Reverses the DueDate step of OnSerializing, turning the nothing state back into the
			' empty state.
			If m_DueDate.IsNothing() Then
				m_DueDate.SetToEmpty()
			End If

			' m_BranchNumber and m_BankNumber have no initializer, so on a fresh instance they
			' stay Nothing until one of these hooks has run.
			If m_BranchNumber Is Nothing Then
				m_BranchNumber = String.Empty
			End If

			If m_BankNumber Is Nothing Then
				m_BankNumber = String.Empty
			End If
		End Sub

		''' <summary>
		'''   Prepare object for internal use.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Deserialization creates the instance without running the constructor or field
			' initializers. Members that were absent, including blanks dropped by OnSerializing on
			' the sending side, therefore arrive as Nothing, and this hook restores the
			' String.Empty defaults the rest of the class otherwise has.
			If m_EftCode Is Nothing Then
				m_EftCode = String.Empty
			End If

			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If

			If m_BankName Is Nothing Then
				m_BankName = String.Empty
			End If

			If m_CompanyAccountNumber Is Nothing Then
				m_CompanyAccountNumber = String.Empty
			End If

			If m_CompanyRoutingNumber Is Nothing Then
				m_CompanyRoutingNumber = String.Empty
			End If

			If m_FederalTaxID Is Nothing Then
				m_FederalTaxID = String.Empty
			End If

			If m_CompanyName Is Nothing Then
				m_CompanyName = String.Empty
			End If

			If m_Name Is Nothing Then
				m_Name = String.Empty
			End If

			If m_AccountNumber Is Nothing Then
				m_AccountNumber = String.Empty
			End If

			If m_RoutingNumber Is Nothing Then
				m_RoutingNumber = String.Empty
			End If

			If m_PolicyInfo Is Nothing Then
				m_PolicyInfo = String.Empty
			End If

			If m_IdNumber Is Nothing Then
				m_IdNumber = String.Empty
			End If

			If m_AgencyCode Is Nothing Then
				m_AgencyCode = String.Empty
			End If

			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If

			If m_TaxNum Is Nothing Then
				m_TaxNum = String.Empty
			End If

			If m_AgencyName Is Nothing Then
				m_AgencyName = String.Empty
			End If

			' Gives a missing or nothing-state due date its empty state back, matching what a new
			' instance would hold after OnSerialized.
			If m_DueDate.IsNothing() Then
				m_DueDate.SetToEmpty()
			End If

			If m_BranchNumber Is Nothing Then
				m_BranchNumber = String.Empty
			End If

			' A string field left out of these three hooks, as m_BankAccountHolderName is, keeps
			' Nothing after deserialization whenever its value was absent. Adding a string member
			' means adding matching steps to all three hooks.
			If m_BankNumber Is Nothing Then
				m_BankNumber = String.Empty
			End If
		End Sub
#End Region

#Region " Data Elements "

		#Region "EftCode"
		''' <summary>
		''' DataField carries the source name "eft_code", which differs in form from the wire name
		''' "EftCode". With EmitDefaultValue False, a Nothing value is not written at all.
		''' </summary>
		<DataField("eft_code")>
		<DataMember(Name:="EftCode", EmitDefaultValue:=False)>
		Private m_EftCode As String = String.Empty

		Public Property EftCode As String
			Get
				Return m_EftCode
			End Get
			Set(Value As String)
				' Setters hand the field to the inherited SetFieldValue together with the property
				' name instead of assigning it directly. New properties should follow the same
				' pattern, so that every assignment passes through one base method.
				SetFieldValue(m_EftCode, Value, "EftCode")
			End Set
		End Property
		#End Region


		#Region "CompanyStateLobId"
		''' <summary>
		''' With EmitDefaultValue False, an id of 0 is left out of the serialized form and reads
		''' back as 0, because Integer defaults to 0. Zero therefore round-trips even though it is
		''' never written.
		''' </summary>
		<DataField("companystatelob_id")>
		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Private m_CompanyStateLobId As Integer

		Public Property CompanyStateLobId As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId")
			End Set
		End Property
		#End Region


		#Region "Description"
		''' <summary>
		''' The source name is the short "dscr", not the property name, which matters when tracing
		''' this value back to its source.
		''' </summary>
		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Private m_Description As String = String.Empty

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(Value As String)
				SetFieldValue(m_Description, Value, "Description")
			End Set
		End Property
		#End Region


		#Region "BankName"
		<DataField("bank_name")>
		<DataMember(Name:="BankName", EmitDefaultValue:=False)>
		Private m_BankName As String = String.Empty

		Public Property BankName As String
			Get
				Return m_BankName
			End Get
			Set(Value As String)
				SetFieldValue(m_BankName, Value, "BankName")
			End Set
		End Property
		#End Region


		#Region "CompanyAccountNumber"
		''' <summary>
		''' The company's own account and routing numbers are kept apart from AccountNumber and
		''' RoutingNumber further down, each with its own source name.
		''' </summary>
		<DataField("company_account_number")>
		<DataMember(Name:="CompanyAccountNumber", EmitDefaultValue:=False)>
		Private m_CompanyAccountNumber As String = String.Empty

		Public Property CompanyAccountNumber As String
			Get
				Return m_CompanyAccountNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_CompanyAccountNumber, Value, "CompanyAccountNumber")
			End Set
		End Property
		#End Region


		#Region "CompanyRoutingNumber"
		<DataField("company_routing_number")>
		<DataMember(Name:="CompanyRoutingNumber", EmitDefaultValue:=False)>
		Private m_CompanyRoutingNumber As String = String.Empty

		Public Property CompanyRoutingNumber As String
			Get
				Return m_CompanyRoutingNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_CompanyRoutingNumber, Value, "CompanyRoutingNumber")
			End Set
		End Property
		#End Region


		#Region "FederalTaxID"
		''' <summary>
		''' FederalTaxID maps to "fedtaxid", while TaxNum below maps to "taxnum"; these are two
		''' independent members.
		''' </summary>
		<DataField("fedtaxid")>
		<DataMember(Name:="FederalTaxID", EmitDefaultValue:=False)>
		Private m_FederalTaxID As String = String.Empty

		Public Property FederalTaxID As String
			Get
				Return m_FederalTaxID
			End Get
			Set(Value As String)
				SetFieldValue(m_FederalTaxID, Value, "FederalTaxID")
			End Set
		End Property
		#End Region


		#Region "CompanyName"
		<DataField("company_name")>
		<DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
		Private m_CompanyName As String = String.Empty

		Public Property CompanyName As String
			Get
				Return m_CompanyName
			End Get
			Set(Value As String)
				SetFieldValue(m_CompanyName, Value, "CompanyName")
			End Set
		End Property
		#End Region


		#Region "Name"
		<DataField("name")>
		<DataMember(Name:="Name", EmitDefaultValue:=False)>
		Private m_Name As String = String.Empty

		Public Property Name As String
			Get
				Return m_Name
			End Get
			Set(Value As String)
				SetFieldValue(m_Name, Value, "Name")
			End Set
		End Property
		#End Region


		#Region "AccountNumber"
		<DataField("account_number")>
		<DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
		Private m_AccountNumber As String = String.Empty

		Public Property AccountNumber As String
			Get
				Return m_AccountNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_AccountNumber, Value, "AccountNumber")
			End Set
		End Property
		#End Region


		#Region "RoutingNumber"
		<DataField("routing_number")>
		<DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
		Private m_RoutingNumber As String = String.Empty

		Public Property RoutingNumber As String
			Get
				Return m_RoutingNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_RoutingNumber, Value, "RoutingNumber")
			End Set
		End Property
		#End Region


		#Region "Amount"
		''' <summary>
		''' A Decimal amount of 0 is omitted when serialized and comes back as 0 when read.
		''' </summary>
		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Private m_Amount As Decimal

		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(Value As Decimal)
				SetFieldValue(m_Amount, Value, "Amount")
			End Set
		End Property
		#End Region


		#Region "TransactionCode"
		''' <summary>
		''' The source name is "trancode"; the integer value is stored as given, with no range check
		''' in this class.
		''' </summary>
		<DataField("trancode")>
		<DataMember(Name:="TransactionCode", EmitDefaultValue:=False)>
		Private m_TransactionCode As Integer

		Public Property TransactionCode As Integer
			Get
				Return m_TransactionCode
			End Get
			Set(Value As Integer)
				SetFieldValue(m_TransactionCode, Value, "TransactionCode")
			End Set
		End Property
		#End Region


		#Region "PolicyInfo"
		<DataField("policy_info")>
		<DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)>
		Private m_PolicyInfo As String = String.Empty

		Public Property PolicyInfo As String
			Get
				Return m_PolicyInfo
			End Get
			Set(Value As String)
				' Only this setter passes its value through RemoveControlChar before storing it.
				' Deserialization and direct field writes bypass that step, so the field can still
				' hold what was received.
				SetFieldValue(m_PolicyInfo, RemoveControlChar(Value), "PolicyInfo")
			End Set
		End Property
		#End Region


		#Region "IdNumber"
		<DataField("idnum")>
		<DataMember(Name:="IdNumber", EmitDefaultValue:=False)>
		Private m_IdNumber As String = String.Empty

		Public Property IdNumber As String
			Get
				Return m_IdNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_IdNumber, Value, "IdNumber")
			End Set
		End Property
		#End Region


		#Region "BillingAccountId"
		<DataField("billingaccount_id")>
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Private m_BillingAccountId As Integer

		Public Property BillingAccountId As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_BillingAccountId, Value, "BillingAccountId")
			End Set
		End Property
		#End Region


		#Region "EftRecordId"
		''' <summary>
		''' Source name "eftrecords_id" is plural while the property is singular.
		''' </summary>
		<DataField("eftrecords_id")>
		<DataMember(Name:="EftRecordId", EmitDefaultValue:=False)>
		Private m_EftRecordId As Integer

		Public Property EftRecordId As Integer
			Get
				Return m_EftRecordId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_EftRecordId, Value, "EftRecordId")
			End Set
		End Property
		#End Region


		#Region "Status"
		''' <summary>
		''' A False value is omitted from the serialized form and reads back as False, the Boolean
		''' default.
		''' </summary>
		<DataField("status")>
		<DataMember(Name:="Status", EmitDefaultValue:=False)>
		Private m_Status As Boolean

		Public Property Status As Boolean
			Get
				Return m_Status
			End Get
			Set(Value As Boolean)
				SetFieldValue(m_Status, Value, "Status")
			End Set
		End Property
		#End Region


		#Region "SkipBulkingAgencyEFT"
		<DataField("skip_bulking_agency_eft")>
		<DataMember(Name:="SkipBulkingAgencyEFT", EmitDefaultValue:=False)>
		Private m_SkipBulkingAgencyEFT As Boolean

		Public Property SkipBulkingAgencyEFT As Boolean
			Get
				Return m_SkipBulkingAgencyEFT
			End Get
			Set(Value As Boolean)
				SetFieldValue(m_SkipBulkingAgencyEFT, Value, "SkipBulkingAgencyEFT")
			End Set
		End Property
		#End Region

		#Region "DueDate"
		''' <summary>
		''' Unlike the string fields, this member has no initializer. Its empty and nothing states
		''' are handled by InsDateTime methods inside the serialization hooks.
		''' </summary>
		<DataField("due_date")>
		<DataMember(Name:="DueDate", EmitDefaultValue:=False)>
		Private m_DueDate As InsDateTime

		Public Property DueDate As InsDateTime
			Get
				Return m_DueDate
			End Get
			Set(Value As InsDateTime)
				' The whole InsDateTime value is passed to SetFieldValue, the same route the
				' primitive fields take.
				SetFieldValue(m_DueDate, Value, "DueDate")
			End Set
		End Property

		#End Region

		#Region "CompanyId"
		<DataField("company_id")>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Integer

		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_CompanyId, Value, "CompanyId")
			End Set
		End Property
		#End Region


		#Region "AgencyCode"
		''' <summary>
		''' AgencyCode maps to the plain source name "code", PolicyNumber to "current_policy" and
		''' AgencyName to "commercial_name1", so the property names do not show the source names.
		''' </summary>
		<DataField("code")>
		<DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
		Private m_AgencyCode As String = String.Empty

		Public Property AgencyCode As String
			Get
				Return m_AgencyCode
			End Get
			Set(Value As String)
				SetFieldValue(m_AgencyCode, Value, "AgencyCode")
			End Set
		End Property
		#End Region


		#Region "PolicyNumber"
		<DataField("current_policy")>
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String = String.Empty

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_PolicyNumber, Value, "PolicyNumber")
			End Set
		End Property
		#End Region

		#Region "AgencyActivityId"
		<DataField("agencyactivity_id")>
		<DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)>
		Private m_AgencyActivityId As Integer

		Public Property AgencyActivityId As Integer
			Get
				Return m_AgencyActivityId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_AgencyActivityId, Value, "AgencyActivityId")
			End Set
		End Property
		#End Region

		#Region "TaxNum"
		<DataField("taxnum")>
		<DataMember(Name:="TaxNum", EmitDefaultValue:=False)>
		Private m_TaxNum As String = String.Empty

		Public Property TaxNum As String
			Get
				Return m_TaxNum
			End Get
			Set(Value As String)
				SetFieldValue(m_TaxNum, Value, "TaxNum")
			End Set
		End Property
		#End Region

		#Region "ClaimControlId"
		<DataField("claimcontrol_id")>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimControlId, Value, "ClaimControlId")
			End Set
		End Property
		#End Region


		#Region "BillingcashinsourceId"
		''' <summary>
		''' The source name here ends in "_Id" with a capital I, unlike the lowercase "_id" used by
		''' the other id fields.
		''' </summary>
		<DataField("billingcashinsource_Id")>
		<DataMember(Name:="BillingcashinsourceId", EmitDefaultValue:=False)>
		Private m_BillingcashinsourceId As Integer

		Public Property BillingcashinsourceId As Integer
			Get
				Return m_BillingcashinsourceId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_BillingcashinsourceId, Value, "BillingcashinsourceId")
			End Set
		End Property
		#End Region

		#Region "AgencyId"
		<DataField("agency_id")>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Integer

		Public Property AgencyId As Integer
			Get
				Return m_AgencyId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_AgencyId, Value, "AgencyId")
			End Set
		End Property
		#End Region

		#Region "AgencyName"
		<DataField("commercial_name1")>
		<DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
		Private m_AgencyName As String = String.Empty

		Public Property AgencyName As String
			Get
				Return m_AgencyName
			End Get
			Set(Value As String)
				SetFieldValue(m_AgencyName, Value, "AgencyName")
			End Set
		End Property
		#End Region

		#Region "BankNumber"

		''' <summary>
		'''   Bank Number
		''' </summary>
		<DataField("bank_number")>
		<DataMember(Name:="BankNumber", EmitDefaultValue:=False)>
		Protected m_BankNumber As String

		''' <summary>
		''' The backing field is Protected and has no initializer, so a derived class can reach it
		''' directly, and a new instance returns Nothing here until a serialization hook runs.
		''' </summary>
		Public Property BankNumber As String
			Get
				Return m_BankNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_BankNumber, Value, "BankNumber")
			End Set
		End Property

		#End Region

		#Region "Branch Number"

		''' <summary>
		'''   Branch Number
		''' </summary>
		<DataField("branch_number")>
		<DataMember(Name:="BranchNumber", EmitDefaultValue:=False)>
		Protected m_BranchNumber As String

		''' <summary>
		''' Same arrangement as BankNumber: a Protected field with no initializer, normalised only
		''' by the serialization hooks.
		''' </summary>
		Public Property BranchNumber As String
			Get
				Return m_BranchNumber
			End Get
			Set(Value As String)
				SetFieldValue(m_BranchNumber, Value, "BranchNumber")
			End Set
		End Property

		#End Region

		#Region "IsECheck"

		''' <summary>
		'''   EFT Generate Prenote
		''' </summary>
		<DataField("generate_prenote")>
		<DataMember(Name:="GeneratePrenote", EmitDefaultValue:=False)>
		Protected m_GeneratePrenote As Boolean

		''' <summary>
		''' Source name "generate_prenote". False is omitted on the wire and restored as False on
		''' reading.
		''' </summary>
		Public Property GeneratePrenote As Boolean
			Get
				Return m_GeneratePrenote
			End Get
			Set(Value As Boolean)
				SetFieldValue(m_GeneratePrenote, Value, "GeneratePrenote")
			End Set
		End Property

		#End Region

		#Region "PolicyId"
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId")
			End Set
		End Property
		#End Region

		#Region "TaxPayeeTaxTypeId"
		''' <summary>
		''' The wire name and property are ClaimPayeeTaxTypeId, and the source name is
		''' "claimpayee_taxtype_id".
		''' </summary>
		<DataField("claimpayee_taxtype_id")>
		<DataMember(Name:="ClaimPayeeTaxTypeId", EmitDefaultValue:=False)>
		Private m_ClaimPayeeTaxTypeId As Integer

		Public Property ClaimPayeeTaxTypeId() As Integer
			Get
				Return m_ClaimPayeeTaxTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimPayeeTaxTypeId, value, "ClaimPayeeTaxTypeId")
			End Set
		End Property

		#End Region

		#Region "BankAccountHolderName"
		<DataField("bank_account_holder_name")>
		<DataMember(Name:="BankAccountHolderName", EmitDefaultValue:=False)>
		Protected m_BankAccountHolderName As String

		''' <summary>
		''' This string has no initializer and none of the three hooks touch it, so Nothing stays
		''' Nothing through construction, serialization and deserialization. Callers should allow
		''' for a null value here.
		''' </summary>
		Public Property BankAccountHolderName As String
			Get
				Return m_BankAccountHolderName
			End Get
			Set(Value As String)
				SetFieldValue(m_BankAccountHolderName, Value, "BankAccountHolderName")
			End Set
		End Property
		#End Region

#End Region

	End Class
End Namespace
