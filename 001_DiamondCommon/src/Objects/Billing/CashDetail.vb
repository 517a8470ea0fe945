' Holds one row of the BillingCashDetail table as a data-contract object; its DataTable attribute
' lists policy_id and billingcashdetail_num. Every property setter calls the inherited
' SetFieldValue, passing the field by reference with the property name, so each change reaches the
' base class the same way. Three serialization hooks work around each write and after each read.
' Before writing, a blank Description or CurrentPolicy becomes Nothing so EmitDefaultValue:=False
' leaves it out. After writing, and after reading, any Nothing string becomes String.Empty. A
' freshly constructed object still has both strings as Nothing, because neither field has an
' initializer.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing

	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "BillingCashDetail", "", "policy_id", "billingcashdetail_num")> _
	Partial Public Class CashDetail
		Inherits InsTableObject
		Implements IStatusCode

		#Region "Protected Variables"

		''' <summary>
		''' The m_Amount.
		''' </summary>
		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal

		''' <summary>
		''' The m_BillingCashNum.
		''' </summary>
		<DataField("billingcash_num")>
		<DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
		Protected m_BillingCashNum As Integer

		''' <summary>
		''' The m_BillingCashDetailNum.
		''' </summary>
		<DataField("billingcashdetail_num")>
		<DataMember(Name:="BillingCashDetailNum", EmitDefaultValue:=False)>
		Protected m_BillingCashDetailNum As Integer

		''' <summary>
		''' The m_BillingCashDetailTypeId.
		''' </summary>
		<DataField("billingcashdetailtype_id")>
		<DataMember(Name:="BillingCashDetailTypeId", EmitDefaultValue:=False)>
		Protected m_BillingCashDetailTypeId As Integer

		''' <summary>
		''' The m_RenewalVer.
		''' </summary>
		<DataField("renewal_ver")>
		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
		Protected m_RenewalVer As Integer

		''' <summary>
		''' The m_PolicyId.
		''' </summary>
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer

		''' <summary>
		''' The m_ReappliedFromDetailNum.
		''' </summary>
		<DataField("reappliedfromdetail_num", False)>
		<DataMember(Name:="ReappliedFromDetailNum", EmitDefaultValue:=False)>
		Protected m_ReappliedFromDetailNum As Integer

		''' <summary>
		''' The m_AgencyActivityId.
		''' </summary>
		<DataField("agencyactivity_id", True)>
		<DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)>
		Protected m_AgencyActivityId As Integer

		''' <summary>
		''' The m_Description.
		''' </summary>
		<DataField("dscr", True)>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		''' <summary>
		''' The m_CurrentPolicy.
		''' </summary>
		<DataField("current_policy", True)>
		<DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
		Protected m_CurrentPolicy As String

		''' <summary>
		''' The m_BillingAccountCashID.
		''' </summary>
		<DataField("billingaccountcash_id", True)>
		<DataMember(Name:="BillingAccountCashID", EmitDefaultValue:=False)>
		Protected m_BillingAccountCashID As Integer

		#End Region

		#Region "Constructors"

		''' <summary>
		''' Default constructor 
		''' </summary>
		Public Sub New()
			' Only the base constructor runs, so every field keeps its type default (0, 0D or
			' Nothing) until it is set or loaded.
			MyBase.New()
		End Sub

		#End Region

		#Region "Public Properties"

		''' <summary>
		''' Gets or sets the Amount.
		''' </summary>
		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(ByVal Value As Decimal)
				' Amount is Decimal, so with EmitDefaultValue:=False an amount of exactly 0D is
				' not written at all, and it reads back as 0D because that is the field's default.
				SetFieldValue(m_Amount, Value, "Amount", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the BillingCashNum.
		''' </summary>
		Public Property BillingCashNum As Integer
			Get
				Return m_BillingCashNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_BillingCashNum, Value, "BillingCashNum", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the BillingCashDetailNum.
		''' </summary>
		Public Property BillingCashDetailNum As Integer
			Get
				Return m_BillingCashDetailNum
			End Get
			Set(ByVal Value As Integer)
				' This value is listed with policy_id in the DataTable attribute; like every
				' Integer here, 0 is omitted when serializing and restored as 0 on read.
				SetFieldValue(m_BillingCashDetailNum, Value, "BillingCashDetailNum", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the BillingCashDetailTypeId.
		''' </summary>
		Public Property BillingCashDetailTypeId As Integer
			Get
				Return m_BillingCashDetailTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_BillingCashDetailTypeId, Value, "BillingCashDetailTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the RenewalVer.
		''' </summary>
		Public Property RenewalVer As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PolicyId.
		''' </summary>
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				' PolicyId is the other column listed in the DataTable attribute, and it goes
				' through the same SetFieldValue path as the rest.
				SetFieldValue(m_PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ReappliedFromDetailNum.
		''' </summary>
		Public Property ReappliedFromDetailNum As Integer
			Get
				Return m_ReappliedFromDetailNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_ReappliedFromDetailNum, Value, "ReappliedFromDetailNum", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the AgencyActivityId.
		''' </summary>
		Public Property AgencyActivityId As Integer
			Get
				Return m_AgencyActivityId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_AgencyActivityId, Value, "AgencyActivityId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Description.
		''' </summary>
		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				' The setter accepts Nothing or a blank string as given; only the serialization
				' hooks below turn it into String.Empty.
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the CurrentPolicy.
		''' </summary>
		Public Property CurrentPolicy As String
			Get
				Return m_CurrentPolicy
			End Get
			Set(ByVal Value As String)
				' CurrentPolicy is a String on the current_policy column and gets the same
				' blank-to-Nothing-and-back handling as Description.
				SetFieldValue(m_CurrentPolicy, Value, "CurrentPolicy", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the BillingAccountCashID.
		''' </summary>
		Public Property BillingAccountCashID As Integer
			Get
				Return m_BillingAccountCashID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_BillingAccountCashID, Value, "BillingAccountCashID", True)
			End Set
		End Property


		#End Region

		#Region "Serialization Methods"

		''' <summary>
		''' Runs just before the object is written: empty or whitespace-only strings become Nothing
		''' so the serializer, honoring EmitDefaultValue:=False, omits them. For example, a
		''' Description of "   " is not written at all.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then
				m_CurrentPolicy = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs right after writing and undoes the nulling so the live object holds no Nothing
		''' strings. The original whitespace is not kept, so a Description of "   " is String.Empty
		''' after a save.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			If m_CurrentPolicy Is Nothing Then
				m_CurrentPolicy = String.Empty
			End If
		End Sub

		''' <summary>
		''' Runs after reading. Members absent from the payload stay Nothing, so both strings are
		''' set to String.Empty here, matching the state OnSerializedMethod leaves behind.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			If m_CurrentPolicy Is Nothing Then
				m_CurrentPolicy = String.Empty
			End If
		End Sub

		#End Region

		''' <summary>
		''' Gets or sets the StatusCode.
		''' </summary>
		Public Property StatusCode As Integer Implements IStatusCode.StatusCode
			Get
				Return m_StatusCode
			End Get
			Set(ByVal value As Integer)
				' StatusCode uses SetFieldValue like the other properties of this class.
				SetFieldValue(m_StatusCode, value, "StatusCode", True)
			End Set
		End Property
		''' <summary>
		''' Unlike the column fields above, this one has a DataMember but no DataField attribute. A
		''' status of 0 is omitted when serialized.
		''' </summary>
		<DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
		Protected m_StatusCode As Integer

	End Class


End Namespace
