Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing
    ''' <summary>
    ''' Billing statement line, exchanged between services and mapped to columns through DataField.
    ''' The contract has no Name, so its wire name is the class name. Renaming the class or changing
    ''' this Namespace breaks any peer still using the old contract. Each DataMember Name, not the
    ''' field name, is what appears on the wire, so fields can be renamed freely but those Names
    ''' cannot.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Statement
        Inherits InsTableObject
        Implements IStatusCode


#Region " Protected Variables "

        ''' <summary>
        ''' Every member uses EmitDefaultValue:=False, so a value equal to its type default is left
        ''' out of the payload. That default is 0 for Integer, Decimal, Byte and Short, False for
        ''' Boolean and Nothing for strings. A receiver reads an omitted number back as 0, so a
        ''' Balance or premium of 0 and a missing one look the same after a round trip. String
        ''' fields start as String.Empty, and the serialization hooks below keep them from staying
        ''' Nothing.
        ''' </summary>
        <DataField("paid", True), DataMember(Name:="PaidAmount", EmitDefaultValue:=False)> Protected m_PaidAmount As String = String.Empty
        ''' <summary>
        ''' DataField ties this member to the billingnoticetype_id column, while DataMember gives it
        ''' the wire name BillingNoticeTypeId. The two names are set apart, so changing the column
        ''' name leaves the contract untouched, and changing the contract name leaves the column
        ''' mapping untouched.
        ''' </summary>
        <DataField("billingnoticetype_id", True), DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)> Protected m_BillingNoticeTypeId As Integer
        ''' <summary>
        ''' OnSerializingMethod only tests Type for being blank and never trims it. A value with
        ''' text and surrounding spaces, such as " A ", is written exactly as it stands. A value of
        ''' only spaces is dropped from the payload.
        ''' </summary>
        <DataField("type", True), DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_Type As String = String.Empty
        <DataField("src", True), DataMember(Name:="Source", EmitDefaultValue:=False)> Protected m_Source As String = String.Empty
        ''' <summary>
        ''' TransDate and DueDate are the InsDateTime fields that the three serialization hooks
        ''' switch between an empty state and a nothing state. The hooks call methods on the field
        ''' itself, outside the property setter.
        ''' </summary>
        <DataField("date", True), DataMember(Name:="TransDate", EmitDefaultValue:=False)> Protected m_TransDate As InsDateTime
        <DataField("billingcashdetail_num", True), DataMember(Name:="BillingCashDetailNum", EmitDefaultValue:=False)> Protected m_BillingCashDetailNum As Integer
        ''' <summary>
        ''' CheckNum is text, so leading zeros survive a round trip. "00123" is written and read
        ''' back as "00123", while an Integer field would carry 123.
        ''' </summary>
        <DataField("check_num", True), DataMember(Name:="CheckNum", EmitDefaultValue:=False)> Protected m_CheckNum As String = String.Empty
        <DataField("billingchargecredit_num", True), DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)> Protected m_BillingChargeCreditNum As Integer
        <DataField("billingchargescreditstype_id", True), DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
        <DataField("due_date", True), DataMember(Name:="DueDate", EmitDefaultValue:=False)> Protected m_DueDate As InsDateTime
        ''' <summary>
        ''' Being an Integer, a BillingActivityOrder of 0 is omitted and reads back as 0. A sequence
        ''' that starts at 0 therefore sends its first entry with no order member at all.
        ''' </summary>
        <DataField("billingactivityorder", True), DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)> Protected m_BillingActivityOrder As Integer
        <DataField("billingcashtype_id", True), DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> Protected m_BillingCashTypeId As Integer
        ''' <summary>
        ''' BilledAmount, like PaidAmount, is a String rather than a Decimal. A value of "0" or
        ''' "0.00" is non-blank text and is written. Only a blank value is dropped.
        ''' </summary>
        <DataField("billed", True), DataMember(Name:="BilledAmount", EmitDefaultValue:=False)> Protected m_BilledAmount As String = String.Empty
        ''' <summary>
        ''' Balance is Decimal, so a negative value is written like any other. -12.50 goes out as
        ''' -12.50, and only a value equal to zero is left out.
        ''' </summary>
        <DataField("balance", True), DataMember(Name:="Balance", EmitDefaultValue:=False)> Protected m_Balance As Decimal
        <DataField("adjust_num", True), DataMember(Name:="AdjustNum", EmitDefaultValue:=False)> Protected m_AdjustNum As Integer
        <DataField("transfer_num", True), DataMember(Name:="TransferNum", EmitDefaultValue:=False)> Protected m_TransferNum As Integer
        ''' <summary>
        ''' RenewalVer is text while the neighbouring Num fields are Integers. A blank version is
        ''' dropped on the wire, and the hooks hand it back as String.Empty on both sender and
        ''' receiver.
        ''' </summary>
        <DataField("renewal_ver", True), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Protected m_RenewalVer As String = String.Empty
        <DataField("billingnotice_num", True), DataMember(Name:="BillingNoticeNum", EmitDefaultValue:=False)> Protected m_BillingNoticeNum As Integer
        <DataField("printprocess_id", True), DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> Protected m_PrintProcessId As Integer
        <DataField("billingcash_num", True), DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)> Protected m_BillingCashNum As Integer
        ''' <summary>
        ''' Description and PrintDescription map separate columns, dscr and print_description. The
        ''' hooks blank and restore each one on its own test, so one can be sent while the other is
        ''' omitted.
        ''' </summary>
        <DataField("dscr", True), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataField("print_description", True), DataMember(Name:="PrintDescription", EmitDefaultValue:=False)> Protected m_PrintDescription As String = String.Empty
        <DataField("user", True), DataMember(Name:="User", EmitDefaultValue:=False)> Protected m_User As String = String.Empty
        ''' <summary>
        ''' This string field has no initializer, unlike most of the others here. On a new object
        ''' CurrentPolicy returns Nothing until it is set or the object goes through serialization,
        ''' after which it is String.Empty.
        ''' </summary>
        <DataField("current_policy", True), DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> Protected m_CurrentPolicy As String
        <DataField("billingaccount_id", True), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
        <DataField("billingaccountcash_id", True), DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)> Protected m_BillingAccountCashId As Integer
        <DataField("billingaccountinvoice_id", True), DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceId As Integer
        <DataField("billingaccountinvoice_num", True), DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceNum As Integer
        <DataField("billingaccount_payment", True), DataMember(Name:="BillingAccountPayment", EmitDefaultValue:=False)> Protected m_BillingAccountPayment As Boolean
        <DataField("billingtransactiontype_id", True), DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> Protected m_BillingTransactionTypeId As Integer
        ''' <summary>
        ''' Most fields here pass True as a second DataField argument, but this one does not. The
        ''' others without it are PolicyImageNum, BillingGroupingReasonId, BillingGroupingNum,
        ''' PriorCancelDate, TransactionEffectiveDate and TransactionExpirationDate.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' No DataField here, so StatusCode travels in the contract but has no column mapping on
        ''' this class. It backs IStatusCode.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_StatusCode As Integer
        ''' <summary>
        ''' This field and the two after it are Private rather than Protected, as are
        ''' PriorCancelDate and the two transaction dates. A derived class can reach these six only
        ''' through their properties, and so only through SetFieldValue.
        ''' </summary>
        <DataField("billinggroupingreason_id"), DataMember(Name:="BillingGroupingReasonId", EmitDefaultValue:=False)> Private m_BillingGroupingReasonId As Integer
        <DataField("billinginvoicedata_num", True), DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)> Private m_BillingInvoiceDataNum As Integer
        <DataField("billinggrouping_num"), DataMember(Name:="BillingGroupingNum", EmitDefaultValue:=False)> Private m_BillingGroupingNum As Integer
        <DataField("spread", True), DataMember(Name:="Spread", EmitDefaultValue:=False)> Protected m_Spread As Boolean
        <DataField("spread_num", True), DataMember(Name:="SpreadNum", EmitDefaultValue:=False)> Protected m_SpreadNum As Integer
        <DataField("addedwith_policyimage_num", True), DataMember(Name:="AddedWithPolicyImageNum", EmitDefaultValue:=False)> Protected m_AddedWithPolicyImageNum As Integer
        <DataField("billingcashinsource_id", True), DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> Protected m_BillingCashInSourceId As Integer
        ''' <summary>
        ''' Here DataMember is written before DataField, the reverse of its neighbours. The order of
        ''' attributes on a member changes nothing about how either one applies.
        ''' </summary>
        <DataMember(Name:="PriorCancelDate", EmitDefaultValue:=False), DataField("prior_cancel_date")> Private m_PriorCancelDate As InsDateTime
        <DataField("policy_number_suffix", True), DataMember(Name:="PolicyNumberSuffix", EmitDefaultValue:=False)> Protected m_PolicyNumberSuffix As String = String.Empty
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False), DataField("teff_date")> Private m_TransactionEffectiveDate As InsDateTime
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False), DataField("texp_date")> Private m_TransactionExpirationDate As InsDateTime
        ''' <summary>
        ''' The five premium fields are Decimal, so a written premium keeps its decimal digits
        ''' exactly. 1250.75 comes back as 1250.75, with none of the binary rounding a Double could
        ''' bring.
        ''' </summary>
        <DataField("premium_written", True), DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> Protected m_WrittenPremium As Decimal
        ''' <summary>
        ''' A change in premium can be negative. -40.00 is written, while 0.00 is left out because a
        ''' Decimal 0.00 equals the default 0.
        ''' </summary>
        <DataField("premium_chg_written", True), DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_ChangeInWrittenPremium As Decimal
        <DataField("premium_diff_chg_written", True), DataMember(Name:="DiffChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_DiffChangeInWrittenPremium As Decimal
        <DataField("premium_fullterm", True), DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)> Protected m_FullTermPremium As Decimal
        <DataField("premium_annual", True), DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)> Protected m_AnnualPremium As Decimal
        ''' <summary>
        ''' BillingCashId, BillingCashNum and BillingAccountCashId are three independent Integers.
        ''' Each maps its own column and wire name, so setting one leaves the others as they were.
        ''' </summary>
        <DataField("billingcash_id", True), DataMember(Name:="BillingCashId", EmitDefaultValue:=False)> Protected m_BillingCashId As Integer
        ''' <summary>
        ''' This also starts as Nothing, unlike most strings, and the hooks below turn it into
        ''' String.Empty after serializing or deserializing. An expiration month or year of 0 is
        ''' left out of the payload like any other default.
        ''' </summary>
        <DataField("last_four_digits", True), DataMember(Name:="CreditCardLastFourDigits", EmitDefaultValue:=False)> Protected m_CreditCardLastFourDigits As String
        ''' <summary>
        ''' As a Byte, the month's type alone allows 0 through 255. Nothing in this class holds it
        ''' to 1 through 12. A month of 0 is dropped from the payload like any other default.
        ''' </summary>
        <DataField("expiration_month", True), DataMember(Name:="CreditCardExpirationMonth", EmitDefaultValue:=False)> Protected m_CreditCardExpirationMonth As Byte
        ''' <summary>
        ''' The year is a Short, so its type allows values up to 32767. It is stored exactly as
        ''' given, with no check on how many digits it has.
        ''' </summary>
        <DataField("expiration_year", True), DataMember(Name:="CreditCardExpirationYear", EmitDefaultValue:=False)> Protected m_CreditCardExpirationYear As Short

#End Region


#Region " Public Properties "

        ''' <summary>
        ''' With no access modifier, this property and each one up to StatusCode are Public, which
        ''' is the default for a Property in a class. The later properties say Public outright and
        ''' behave the same.
        ''' </summary>
        Property PaidAmount As String
            Get
                ' The getter returns the field with no conversion. Text comes back with its
                ' spacing intact until a serialization hook replaces a blank value.
                Return m_PaidAmount
            End Get
            Set(value As String)
                ' Every setter passes its backing field, the new value and a name to SetFieldValue
                ' rather than assigning the field itself. The serializer and the three hooks write
                ' the fields directly, so whatever SetFieldValue does is skipped on those paths.
                SetFieldValue(m_PaidAmount, value, NameOf(PaidAmount))
            End Set
        End Property

        Property BillingNoticeTypeId As Integer
            Get
                Return m_BillingNoticeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingNoticeTypeId, value, NameOf(BillingNoticeTypeId))
            End Set
        End Property

        Property Type As String
            Get
                Return m_Type
            End Get
            Set(value As String)
                SetFieldValue(m_Type, value, NameOf(Type))
            End Set
        End Property

        Property Source As String
            Get
                Return m_Source
            End Get
            Set(value As String)
                SetFieldValue(m_Source, value, NameOf(Source))
            End Set
        End Property

        Property TransDate As InsDateTime
            Get
                ' The getter hands back m_TransDate as it stands. After this object has been
                ' serialized or deserialized, a date that was in the nothing state reads back in
                ' its empty state instead.
                Return m_TransDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TransDate, value, NameOf(TransDate))
            End Set
        End Property

        Property BillingCashDetailNum As Integer
            Get
                Return m_BillingCashDetailNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashDetailNum, value, NameOf(BillingCashDetailNum))
            End Set
        End Property

        Property CheckNum As String
            Get
                Return m_CheckNum
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNum, value, NameOf(CheckNum))
            End Set
        End Property

        Property BillingChargeCreditNum As Integer
            Get
                Return m_BillingChargeCreditNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingChargeCreditNum, value, NameOf(BillingChargeCreditNum))
            End Set
        End Property

        Property BillingChargesCreditsTypeId As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, value, NameOf(BillingChargesCreditsTypeId))
            End Set
        End Property

        Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                ' DueDate is set here through SetFieldValue. The hooks below change its state by
                ' calling SetToNothing and SetToEmpty on the field, without going through this
                ' setter.
                SetFieldValue(m_DueDate, value, NameOf(DueDate))
            End Set
        End Property

        Property BillingActivityOrder As Integer
            Get
                Return m_BillingActivityOrder
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingActivityOrder, value, NameOf(BillingActivityOrder))
            End Set
        End Property

        Property BillingCashTypeId As Integer
            Get
                Return m_BillingCashTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashTypeId, value, NameOf(BillingCashTypeId))
            End Set
        End Property

        Property BilledAmount As String
            Get
                Return m_BilledAmount
            End Get
            Set(value As String)
                SetFieldValue(m_BilledAmount, value, NameOf(BilledAmount))
            End Set
        End Property

        Property Balance As Decimal
            Get
                Return m_Balance
            End Get
            Set(value As Decimal)
                ' Setting Balance to 0 gives a value that is never sent, and the receiver reads 0
                ' back. Setting it to 0.01 sends 0.01.
                SetFieldValue(m_Balance, value, NameOf(Balance))
            End Set
        End Property

        Property AdjustNum As Integer
            Get
                Return m_AdjustNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_AdjustNum, value, NameOf(AdjustNum))
            End Set
        End Property

        Property TransferNum As Integer
            Get
                Return m_TransferNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransferNum, value, NameOf(TransferNum))
            End Set
        End Property

        Property RenewalVer As String
            Get
                Return m_RenewalVer
            End Get
            Set(value As String)
                SetFieldValue(m_RenewalVer, value, NameOf(RenewalVer))
            End Set
        End Property

        Property BillingNoticeNum As Integer
            Get
                Return m_BillingNoticeNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingNoticeNum, value, NameOf(BillingNoticeNum))
            End Set
        End Property

        Property PrintProcessId As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintProcessId, value, NameOf(PrintProcessId))
            End Set
        End Property

        Property BillingCashNum As Integer
            Get
                Return m_BillingCashNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashNum, value, NameOf(BillingCashNum))
            End Set
        End Property

        Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, NameOf(Description))
            End Set
        End Property

        Property PrintDescription As String
            Get
                Return m_PrintDescription
            End Get
            Set(value As String)
                SetFieldValue(m_PrintDescription, value, NameOf(PrintDescription))
            End Set
        End Property

        Property User As String
            Get
                Return m_User
            End Get
            Set(value As String)
                SetFieldValue(m_User, value, NameOf(User))
            End Set
        End Property

        Property CurrentPolicy As String
            Get
                ' On a new object this getter returns Nothing. A caller that calls a method on the
                ' result, such as Trim, before the value is set or serialized gets a
                ' NullReferenceException.
                Return m_CurrentPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentPolicy, value, NameOf(CurrentPolicy))
            End Set
        End Property

        Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingAccountId, value, NameOf(BillingAccountId))
            End Set
        End Property

        Property BillingAccountCashId As Integer
            Get
                Return m_BillingAccountCashId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingAccountCashId, value, NameOf(BillingAccountCashId))
            End Set
        End Property

        Property BillingAccountInvoiceId As Integer
            Get
                Return m_BillingAccountInvoiceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingAccountInvoiceId, value, NameOf(BillingAccountInvoiceId))
            End Set
        End Property

        Property BillingAccountInvoiceNum As Integer
            Get
                Return m_BillingAccountInvoiceNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingAccountInvoiceNum, value, NameOf(BillingAccountInvoiceNum))
            End Set
        End Property

        Property BillingAccountPayment As Boolean
            Get
                Return m_BillingAccountPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BillingAccountPayment, value, NameOf(BillingAccountPayment))
            End Set
        End Property

        Property BillingTransactionTypeId As Integer
            Get
                Return m_BillingTransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingTransactionTypeId, value, NameOf(BillingTransactionTypeId))
            End Set
        End Property

        Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId))
            End Set
        End Property

        Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, NameOf(PolicyImageNum))
            End Set
        End Property

        Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                ' Code that holds this object only as IStatusCode reads and writes the same
                ' m_StatusCode through this property. Both paths reach SetFieldValue.
                Return m_StatusCode
            End Get
            Set(Value As Integer)
                SetFieldValue(m_StatusCode, Value, NameOf(StatusCode))
            End Set
        End Property

        Public Property BillingGroupingReasonId As Integer
            Get
                Return m_BillingGroupingReasonId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingGroupingReasonId, Value, NameOf(BillingGroupingReasonId))
            End Set
        End Property

        Public Property BillingInvoiceDataNum As Integer
            Get
                Return m_BillingInvoiceDataNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingInvoiceDataNum, Value, "m_BillingInvoiceDataNum")
            End Set
        End Property

        Public Property BillingGroupingNum As Integer
            Get
                Return m_BillingGroupingNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingGroupingNum, Value, NameOf(BillingGroupingNum))
            End Set
        End Property

        Public Property Spread As Boolean
            Get
                Return m_Spread
            End Get
            Set(Value As Boolean)
                ' Spread is a Boolean, so only True reaches the payload. A receiver reads an
                ' omitted Spread as False.
                SetFieldValue(m_Spread, Value, NameOf(Spread))
            End Set
        End Property

        Public Property SpreadNum As Integer
            Get
                Return m_SpreadNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_SpreadNum, Value, NameOf(SpreadNum))
            End Set
        End Property

        Public Property AddedWithPolicyImageNum As Integer
            Get
                Return m_AddedWithPolicyImageNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_AddedWithPolicyImageNum, Value, NameOf(AddedWithPolicyImageNum))
            End Set
        End Property

        Public Property BillingCashInSourceId As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingCashInSourceId, Value, NameOf(BillingCashInSourceId))
            End Set
        End Property

        Public Property PriorCancelDate As InsDateTime
            Get
                Return m_PriorCancelDate
            End Get
            Set(Value As InsDateTime)
                ' The getter returns the stored PriorCancelDate unchanged. No hook touches this
                ' field, so it keeps whatever state the serializer gives it.
                SetFieldValue(m_PriorCancelDate, Value, NameOf(PriorCancelDate))
            End Set
        End Property

        Public Property PolicyNumberSuffix As String
            Get
                Return m_PolicyNumberSuffix
            End Get
            Set(Value As String)
                SetFieldValue(m_PolicyNumberSuffix, Value, NameOf(PolicyNumberSuffix))
            End Set
        End Property

        Public Property TransactionEffectiveDate As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_TransactionEffectiveDate, Value, NameOf(TransactionEffectiveDate))
            End Set
        End Property

        Public Property TransactionExpirationDate As InsDateTime
            Get
                Return m_TransactionExpirationDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_TransactionExpirationDate, Value, NameOf(TransactionExpirationDate))
            End Set
        End Property

        Public Property WrittenPremium As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(Value As Decimal)
                ' A WrittenPremium set to 0 and one never set both read as 0 on the receiver,
                ' because the zero is not written.
                SetFieldValue(m_WrittenPremium, Value, NameOf(WrittenPremium))
            End Set
        End Property

        Public Property ChangeInWrittenPremium As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_ChangeInWrittenPremium, Value, NameOf(ChangeInWrittenPremium))
            End Set
        End Property

        Public Property DiffChangeInWrittenPremium As Decimal
            Get
                Return m_DiffChangeInWrittenPremium
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_DiffChangeInWrittenPremium, Value, NameOf(DiffChangeInWrittenPremium))
            End Set
        End Property

        Public Property FullTermPremium As Decimal
            Get
                Return m_FullTermPremium
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_FullTermPremium, Value, NameOf(FullTermPremium))
            End Set
        End Property

        Public Property AnnualPremium As Decimal
            Get
                Return m_AnnualPremium
            End Get
            Set(Value As Decimal)
                ' AnnualPremium and FullTermPremium are held apart. Setting one does not change
                ' the other.
                SetFieldValue(m_AnnualPremium, Value, NameOf(AnnualPremium))
            End Set
        End Property

        Public Property BillingCashId As Integer
            Get
                Return m_BillingCashId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingCashId, Value, NameOf(BillingCashId))
            End Set
        End Property

        Public Property CreditCardLastFourDigits As String
            Get
                Return m_CreditCardLastFourDigits
            End Get
            Set(Value As String)
                ' The setter accepts any string. Nothing here checks its length or that it holds
                ' only digits, so a blank value is sent as absent and anything else is sent as
                ' given.
                SetFieldValue(m_CreditCardLastFourDigits, Value, NameOf(CreditCardLastFourDigits))
            End Set
        End Property

        Public Property CreditCardExpirationMonth As Byte
            Get
                Return m_CreditCardExpirationMonth
            End Get
            Set(Value As Byte)
                ' The setter takes a Byte, so a caller holding an Integer month must convert it. A
                ' value outside 0 to 255 fails at that conversion, not in this setter.
                SetFieldValue(m_CreditCardExpirationMonth, Value, NameOf(CreditCardExpirationMonth))
            End Set
        End Property

        Public Property CreditCardExpirationYear As Short
            Get
                Return m_CreditCardExpirationYear
            End Get
            Set(Value As Short)
                ' The setter takes a Short and stores it through SetFieldValue like the other
                ' fields. A year of 0 is not written and reads back as 0.
                SetFieldValue(m_CreditCardExpirationYear, Value, NameOf(CreditCardExpirationYear))
            End Set
        End Property

#End Region


#Region " DataObject Serialization Events "

        ''' <summary>
        ''' Runs just before writing. Blank or whitespace strings become Nothing so that
        ''' EmitDefaultValue:=False drops them from the payload. An empty string is not the default
        ''' value, so it would otherwise be written. This changes the live fields, and
        ''' OnSerializedMethod puts them back.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text counts as blank. A PaidAmount of "  " is sent as absent, and
            ' after OnSerializedMethod the object holds String.Empty, not the original two spaces.
            If String.IsNullOrWhiteSpace(m_PaidAmount) Then m_PaidAmount = Nothing
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_Source) Then m_Source = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            If String.IsNullOrWhiteSpace(m_BilledAmount) Then m_BilledAmount = Nothing
            If String.IsNullOrWhiteSpace(m_RenewalVer) Then m_RenewalVer = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_PrintDescription) Then m_PrintDescription = Nothing
            If String.IsNullOrWhiteSpace(m_User) Then m_User = Nothing
            ' m_CurrentPolicy may already be Nothing on a new object. IsNullOrWhiteSpace counts
            ' Nothing as blank, so this line leaves it Nothing, and OnSerializedMethod then sets
            ' it to String.Empty.
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            ' The two dates follow the same rule through InsDateTime's own IsEmpty and
            ' SetToNothing, so an empty date is moved to its nothing state before writing, in step
            ' with the strings.
            If m_TransDate.IsEmpty Then m_TransDate.SetToNothing()
            ' A due date that is neither empty nor nothing is written as it is. Only the empty
            ' state is moved to nothing here.
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            ' This line comes after the two dates, but the order of these lines has no effect.
            ' Each one tests and replaces only its own field.
            If String.IsNullOrWhiteSpace(m_CreditCardLastFourDigits) Then m_CreditCardLastFourDigits = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing. It restores the String.Empty and empty-date values that
        ''' OnSerializingMethod replaced, so code that keeps using the object after sending it does
        ''' not see Nothing in these fields. Keep this list matching OnSerializingMethod: a field
        ''' set to Nothing there but not restored here stays Nothing on the sender.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This tests Is Nothing, not blankness, so every field blanked before writing ends up
            ' String.Empty here. If writing stops with an exception, this method does not run, and
            ' those fields keep Nothing on the sender.
            If m_PaidAmount Is Nothing Then m_PaidAmount = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Source Is Nothing Then m_Source = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_BilledAmount Is Nothing Then m_BilledAmount = String.Empty
            If m_RenewalVer Is Nothing Then m_RenewalVer = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PrintDescription Is Nothing Then m_PrintDescription = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            ' IsNothing and SetToEmpty mirror IsEmpty and SetToNothing above. A date already in
            ' the nothing state before serializing also leaves this method in the empty state, not
            ' in the state it had before.
            If m_TransDate.IsNothing Then m_TransDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_CreditCardLastFourDigits Is Nothing Then m_CreditCardLastFourDigits = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer builds the object without running constructors or field initializers. Any
        ''' member absent from the payload therefore arrives as Nothing, including every blank
        ''' string omitted by the sender. This restores the String.Empty and empty-date values the
        ''' rest of the class expects, the same list as OnSerializedMethod.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' On the receiver, a PaidAmount that the sender held as "  " was omitted, arrives as
            ' Nothing and becomes String.Empty here. The receiver therefore sees "" where the
            ' sender had two spaces.
            If m_PaidAmount Is Nothing Then m_PaidAmount = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Source Is Nothing Then m_Source = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_BilledAmount Is Nothing Then m_BilledAmount = String.Empty
            If m_RenewalVer Is Nothing Then m_RenewalVer = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PrintDescription Is Nothing Then m_PrintDescription = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            ' An omitted TransDate arrives in the nothing state and is moved to the empty state
            ' here. The receiver's dates then match what a new object and a sender after
            ' OnSerializedMethod would hold.
            If m_TransDate.IsNothing Then m_TransDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            ' CreditCardLastFourDigits starts as Nothing on a new object but is String.Empty after
            ' deserializing. Code that compares it with Nothing sees a different result before and
            ' after a round trip.
            If m_CreditCardLastFourDigits Is Nothing Then m_CreditCardLastFourDigits = String.Empty
        End Sub

#End Region

    End Class

End Namespace
