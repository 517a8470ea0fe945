' Holds one row of check rule settings: two day counts, a minimum refund amount, a mail-to-agency
' flag, a rule type value and two description strings. Every property setter passes the old value,
' the new value and the property name to SetModified. The three serialization callbacks work as a
' cycle around each write. Before writing, a blank company description is set to Nothing so
' EmitDefaultValue:=False leaves it out, and afterward it is put back to String.Empty. After
' reading, both description strings are reset from Nothing to String.Empty.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Products
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects.Policy

Namespace Objects.Checks

	''' <summary>
	''' The DataMember names below are what is written and read, not the property names, so renaming
	''' a Name value changes the serialized form. The DataTable attribute names company_id and
	''' checkrulespremiumrefundtype_id, and both are mapped by fields below, so renaming either
	''' column means editing both places.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable> _
	<Attributes.DataTable("Connection_Company", "CheckRulesPremiumRefund", Nothing, "company_id", "checkrulespremiumrefundtype_id")> _
	<Attributes.DataFieldMissing("added_date")> _
	Public Class CheckRulesPremiumRefund
		Inherits InsTableObject

#Region " Class Member Declarations "
		''' <summary>
		''' Every DataMember here has EmitDefaultValue:=False, so a 0 integer, 0 decimal, False flag
		''' or 0 enum value is not written and reads back as that default. An ActiveDays of 0 and an
		''' absent ActiveDays therefore look the same to a reader.
		''' </summary>
		<Attributes.DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
		<Attributes.DataField("active_days"), DataMember(Name:="ActiveDays", EmitDefaultValue:=False)> Protected m_ActiveDays As Integer
		<Attributes.DataField("cancelled_days"), DataMember(Name:="CancelledDays", EmitDefaultValue:=False)> Protected m_CancelledDays As Integer
		<Attributes.DataField("min_refund_amount"), DataMember(Name:="MinimumRefundAmount", EmitDefaultValue:=False)> Protected m_MinimumRefundAmount As Decimal
		<Attributes.DataField("mail_refund_to_agency"), DataMember(Name:="MailRefundToAgency", EmitDefaultValue:=False)> Protected m_MailRefundToAgency As Boolean
		<Attributes.DataField("company_description", True), DataMember(Name:="CompanyDescription", EmitDefaultValue:=False)> Protected m_CompanyDescription As String = String.Empty
		<Attributes.DataField("checkrulespremiumrefundtype_id"), DataMember(Name:="CheckRulesPremiumRefundTypeId", EmitDefaultValue:=False)> Protected m_CheckRulesPremiumRefundTypeId As CheckRulesPremiumRefundType
		''' <summary>
		''' Unlike CompanyDescription, this string is not cleared before writing, so an empty value
		''' is still written. Only the deserialization callback replaces a missing one.
		''' </summary>
		<Attributes.DataField("dscr", True), DataMember(Name:="RuleTypeDescription", EmitDefaultValue:=False)> Protected m_RuleTypeDescription As String = String.Empty

#End Region

#Region " Class Property Declarations "
		Public Property CompanyId As Integer
			Get
				Return Me.m_CompanyId
			End Get
			Set(ByVal value As Integer)
				' The old value is captured before the assignment so SetModified receives both
				' values. The field already holds the new value during that call.
				Dim oldValue As Integer = Me.m_CompanyId
				Me.m_CompanyId = value
				SetModified(oldValue, value, "CompanyId")
			End Set
		End Property

		Public Property ActiveDays As Integer
			Get
				Return Me.m_ActiveDays
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_ActiveDays
				Me.m_ActiveDays = value
				SetModified(oldValue, value, "ActiveDays")
			End Set
		End Property

		Public Property CancelledDays As Integer
			Get
				Return Me.m_CancelledDays
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_CancelledDays
				Me.m_CancelledDays = value
				SetModified(oldValue, value, "CancelledDays")
			End Set
		End Property

		Public Property MinimumRefundAmount As Decimal
			Get
				Return Me.m_MinimumRefundAmount
			End Get
			Set(ByVal value As Decimal)
				Dim oldValue As Decimal = Me.m_MinimumRefundAmount
				Me.m_MinimumRefundAmount = value
				SetModified(oldValue, value, "MinimumRefundAmount")
			End Set
		End Property

		Public Property MailRefundToAgency As Boolean
			Get
				Return Me.m_MailRefundToAgency
			End Get
			Set(ByVal value As Boolean)
				Dim oldValue As Boolean = Me.m_MailRefundToAgency
				Me.m_MailRefundToAgency = value
				SetModified(oldValue, value, "MailRefundToAgency")
			End Set
		End Property

		Public Property CompanyDescription As String
			Get
				Return Me.m_CompanyDescription
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_CompanyDescription
				Me.m_CompanyDescription = value
				SetModified(oldValue, value, "CompanyDescription")
			End Set
		End Property

		Public Property CheckRulesPremiumRefundTypeId As CheckRulesPremiumRefundType
			Get
				Return Me.m_CheckRulesPremiumRefundTypeId
			End Get
			Set(ByVal value As CheckRulesPremiumRefundType)
				Dim oldValue As CheckRulesPremiumRefundType = Me.m_CheckRulesPremiumRefundTypeId
				Me.m_CheckRulesPremiumRefundTypeId = value
				SetModified(oldValue, value, "CheckRulesPremiumRefundTypeId")
			End Set
		End Property

		Public Property RuleTypeDescription As String
			Get
				Return Me.m_RuleTypeDescription
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_RuleTypeDescription
				Me.m_RuleTypeDescription = value
				SetModified(oldValue, value, "RuleTypeDescription")
			End Set
		End Property

#End Region

		'----------------------------------------------------------------------------------
		' Name: OnSerializingMethod
		' Description: Forces empty strings to Nothing when serializing 
		'----------------------------------------------------------------------------------
		<OnSerializing> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Writes the field directly rather than through the property, so SetModified is not
			' called for this change. IsNullOrWhiteSpace also matches spaces: a description of "
			' " becomes Nothing, is left out of the output, and is String.Empty after
			' OnSerializedMethod, so the original spaces are lost.
			If String.IsNullOrWhiteSpace(Me.m_CompanyDescription) Then Me.m_CompanyDescription = Nothing

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnSerializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnSerialized> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Undoes the step above once writing is done, so the live object is not left holding
			' Nothing and other code can keep treating the description as non-null.
			If m_CompanyDescription Is Nothing Then Me.m_CompanyDescription = String.Empty

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnDeserializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Deserialization does not run field initializers, so a description missing from the
			' input, including one omitted because it was Nothing, arrives as Nothing. Both
			' strings are reset here so the String.Empty default still holds after reading.
			If m_CompanyDescription Is Nothing Then Me.m_CompanyDescription = String.Empty
			If m_RuleTypeDescription Is Nothing Then Me.m_RuleTypeDescription = String.Empty

		End Sub

	End Class

End Namespace
