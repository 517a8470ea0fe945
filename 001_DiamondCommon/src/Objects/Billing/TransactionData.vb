' Carries the data for one billing transaction between layers as a data contract: identifiers,
' payment-method objects, refund check payee details, pay plan settings, amounts and dates. Every
' property setter goes through SetFieldValue. The KnownType attributes let the serializer accept
' the listed object types. Every member omits its default value, so serialization callbacks turn
' blank strings and empty dates into their "nothing" form before writing and restore them
' afterwards and after reading, which lets callers normally see String.Empty rather than Nothing.
' Children exposes the single-object members to the base class's child handling and is built
' lazily on first use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Billing

Namespace Objects.Billing

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()> _
    <KnownType(GetType(Policy.BillingAddressee))> <KnownType(GetType(CreditCard))> _
    <KnownType(GetType(RefundCheckData))> <KnownType(GetType(EFT.EftAccount))> _
    Partial Public Class TransactionData
        Inherits InsObject

#Region " Data Elements "

        ''' <summary>
        ''' Ids are plain Integer with EmitDefaultValue False. A zero id is left out of the
        ''' serialized form and comes back as zero from the field default, so zero cannot be told
        ''' apart from "not sent".
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClientId")> Protected m_ClientId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AccountNum")> Protected m_AccountNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")> Protected m_PolicyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> Protected m_PolicyImageNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BillingPayPlanId")> Protected m_BillingPayPlanId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BillingPayPlanTypeId")> Protected m_BillingPayPlanTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BillingTransactionTypeId")> Protected m_BillingTransactionTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BillingRefundOptionId")> Protected m_BillingRefundOptionId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="BillToId")> Protected m_BillToId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AdditionalInterestNum")> Protected m_AdditionalInterestNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")> Protected m_AgencyId As Integer
        ''' <summary>
        ''' Object members such as this one have no initializer and stay Nothing until set. The five
        ''' single-object members are also registered as children in Children.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckData")> Protected m_CheckData As RefundCheckData
        <DataMember(EmitDefaultValue:=False, Name:="BillingAccountId")> Protected m_BillingAccountId As Integer
        ''' <summary>
        ''' String fields start as String.Empty so that normal reads never see Nothing. The three
        ''' serialization callbacks keep that rule across a round trip.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CurrentPolicy")> Protected m_CurrentPolicy As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="BillingAddressee")> Protected m_BillingAddressee As BillingAddressee
        <DataMember(EmitDefaultValue:=False, Name:="CreditCardData")> Protected m_CreditCardData As CreditCard
        <DataMember(EmitDefaultValue:=False, Name:="PolicyEFT")> Protected m_PolicyEFT As EFT.EftAccountPolicy
        ''' <summary>
        ''' Stored and serialized separately from BillingTransactionTypeId, and nothing in this
        ''' class keeps the two in step.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="InitialBillingTransactionTypeId")> Protected m_InitialBillingTransactionTypeId As Integer
        ''' <summary>
        ''' Boolean flags like this one are not written when False, so a receiver only finds them in
        ''' the data when they are True.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ProcessPolicyIssuance")> Protected m_ProcessPolicyIssuance As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="HurricaneBlackoutId")> Protected m_HurricaneBlackoutId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="HurricaneBlackoutDescription")> Protected m_HurricaneBlackoutDescription As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="PaymentTypeId")> Protected m_PaymentTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ProcessCompanyIssuance")> Protected m_ProcessCompanyIssuance As Boolean
        ''' <summary>
        ''' No range check is applied here. A value of 0 is the unset value and is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeductionDay")> Protected m_DeductionDay As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PayrollDeduction")> Protected m_PayrollDeduction As PayrollDeduction.PayrollDeductionAccount
        ''' <summary>
        ''' InvoiceDueDate, CancelDate and EffectiveDate are InsDateTime values. The serialization
        ''' callbacks switch their empty state to a "nothing" state before writing and back again
        ''' afterwards.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="InvoiceDueDate")> Protected m_InvoiceDueDate As InsDateTime
        ''' <summary>
        ''' Decimal with EmitDefaultValue False, so an amount of exactly 0 is omitted and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="InvoiceAmount")> Protected m_InvoiceAmount As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="CancelDate")> Protected m_CancelDate As InsDateTime
        <DataMember(EmitDefaultValue:=False, Name:="BillMethodId")> Protected m_BillMethodId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="SendToPeoplesoftAsEFTRefund")> Protected m_SendToPeoplesoftAsEFTRefund As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")> Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' The CheckAutoRefund and CheckPayee members are independent integers plus one display
        ''' string. This class does not check them against CheckData or against each other.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckAutoRefundPayeeId")> Protected m_CheckAutoRefundPayeeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CheckAutoRefundPayeeTypeId")> Protected m_CheckAutoRefundPayeeTypeId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CheckPayeeNameId")> Protected m_CheckPayeeNameId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CheckPayeeAddressId")> Protected m_CheckPayeeAddressId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CheckPayeeAdditionalInterestListId")> Protected m_CheckPayeeAdditionalInterestListId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="CheckPayeeDisplayName")> Protected m_CheckPayeeDisplayName As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="PayPlanInvoiceDueDays")> Protected m_PayPlanInvoiceDueDays As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PayPlanCancelOption")> Protected m_PayPlanCancelOption As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PayPlanLeadDays")> Protected m_PayPlanLeadDays As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyTermId")> Protected m_PolicyTermId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="LinkatSubmit")> Protected m_LinkatSubmit As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")> Protected m_CompanyStateLobId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="WithinPolicyTransaction")> Protected m_WithinPolicyTransaction As Boolean
        ''' <summary>
        ''' Only SuppressInvoices and AllowElectronicPayments carry a DataField name in this class,
        ''' and unlike the fields of BillingVersion they pass no second argument to DataField.
        ''' </summary>
        <DataField("suppress_invoices")> <DataMember(EmitDefaultValue:=False, Name:="SuppressInvoices")> Protected m_SuppressInvoices As Boolean
        <DataField("allow_electronic_payments")> <DataMember(EmitDefaultValue:=False, Name:="AllowElectronicPayments")> Protected m_AllowElectronicPayments As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="VariableDownPayment")> Protected m_VariableDownPayment As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every property has this shape: the getter returns the backing field, and the setter
        ''' passes field, value and NameOf(property) to SetFieldValue. Using NameOf keeps the name
        ''' passed in step with the property if it is renamed.
        ''' </summary>
        Public Property ClientId() As Integer

            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClientId, Value, NameOf(ClientId), True)
            End Set

        End Property

        Public Property AccountNum() As Integer

            Get
                Return m_AccountNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AccountNum, Value, NameOf(AccountNum), True)
            End Set

        End Property

        Public Property PolicyId() As Integer

            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, NameOf(PolicyId), True)
            End Set

        End Property

        Public Property PolicyImageNum() As Integer

            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyImageNum, Value, NameOf(PolicyImageNum), True)
            End Set

        End Property

        Public Property BillingPayPlanId() As Integer

            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingPayPlanId, Value, NameOf(BillingPayPlanId), True)
            End Set

        End Property

        Public Property BillingPayPlanTypeId() As Integer

            Get
                Return m_BillingPayPlanTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingPayPlanTypeId, Value, NameOf(BillingPayPlanTypeId), True)
            End Set

        End Property

        Public Property BillingTransactionTypeId() As Integer

            Get
                Return m_BillingTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingTransactionTypeId, Value, NameOf(BillingTransactionTypeId), True)
            End Set

        End Property

        Public Property BillingRefundOptionId() As Integer

            Get
                Return m_BillingRefundOptionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingRefundOptionId, Value, NameOf(BillingRefundOptionId), True)
            End Set

        End Property

        Public Property BillToId() As Integer

            Get
                Return m_BillToId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillToId, Value, NameOf(BillToId), True)
            End Set

        End Property

        Public Property AdditionalInterestNum() As Integer

            Get
                Return m_AdditionalInterestNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AdditionalInterestNum, Value, NameOf(AdditionalInterestNum), True)
            End Set

        End Property

        Public Property AgencyId() As Integer

            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyId, Value, NameOf(AgencyId), True)
            End Set

        End Property

        ''' <summary>
        ''' Object-valued and collection properties such as this one pass False as SetFieldValue's
        ''' last argument. Every Integer, Boolean, Decimal, String and InsDateTime property passes
        ''' True.
        ''' </summary>
        Public Property CheckData() As RefundCheckData

            Get
                Return m_CheckData
            End Get
            Set(ByVal Value As RefundCheckData)
                SetFieldValue(m_CheckData, Value, NameOf(CheckData), False)
            End Set
        End Property

        Public Property BillingAccountId() As Integer

            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingAccountId, Value, NameOf(BillingAccountId), True)
            End Set
        End Property

        ''' <summary>
        ''' A whitespace-only value such as "   " becomes String.Empty once this object has been
        ''' serialized. OnSerializingMethod sets it to Nothing, and OnSerializedMethod restores only
        ''' an empty string.
        ''' </summary>
        Public Property CurrentPolicy() As String

            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CurrentPolicy, Value, NameOf(CurrentPolicy), True)
            End Set
        End Property

        Public Property BillingAddressee() As BillingAddressee

            Get
                Return m_BillingAddressee
            End Get
            Set(ByVal Value As BillingAddressee)
                SetFieldValue(m_BillingAddressee, Value, NameOf(BillingAddressee), False)
            End Set
        End Property

        Public Property CreditCardData() As CreditCard

            Get
                Return m_CreditCardData
            End Get
            Set(ByVal Value As CreditCard)
                SetFieldValue(m_CreditCardData, Value, NameOf(CreditCardData), False)
            End Set
        End Property

        Public Property PolicyEFT() As EFT.EftAccountPolicy

            Get
                Return m_PolicyEFT
            End Get
            Set(ByVal Value As EFT.EftAccountPolicy)
                SetFieldValue(m_PolicyEFT, Value, NameOf(PolicyEFT), False)
            End Set
        End Property


        Public Property InitialBillingTransactionTypeId() As Integer

            Get
                Return m_InitialBillingTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_InitialBillingTransactionTypeId, Value, NameOf(InitialBillingTransactionTypeId), True)
            End Set
        End Property

        Public Property ProcessPolicyIssuance() As Boolean

            Get
                Return m_ProcessPolicyIssuance
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ProcessPolicyIssuance, Value, NameOf(ProcessPolicyIssuance), True)
            End Set
        End Property

        Public Property HurricaneBlackoutId() As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HurricaneBlackoutId, Value, NameOf(HurricaneBlackoutId), True)
            End Set
        End Property

        Public Property HurricaneBlackoutDescription() As String
            Get
                Return m_HurricaneBlackoutDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_HurricaneBlackoutDescription, Value, NameOf(HurricaneBlackoutDescription), True)
            End Set
        End Property

        Public Property PaymentTypeId() As Integer

            Get
                Return m_PaymentTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PaymentTypeId, Value, NameOf(PaymentTypeId), True)
            End Set
        End Property

        Public Property ProcessCompanyIssuance() As Boolean

            Get
                Return m_ProcessCompanyIssuance
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ProcessCompanyIssuance, Value, NameOf(ProcessCompanyIssuance), True)
            End Set
        End Property

        Public Property DeductionDay() As Integer

            Get
                Return m_DeductionDay
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DeductionDay, Value, NameOf(DeductionDay), True)
            End Set
        End Property

        Public Property PayrollDeduction() As PayrollDeduction.PayrollDeductionAccount

            Get
                Return m_PayrollDeduction
            End Get
            Set(ByVal Value As PayrollDeduction.PayrollDeductionAccount)
                SetFieldValue(m_PayrollDeduction, Value, NameOf(PayrollDeduction), False)
            End Set
        End Property

        ''' <summary>
        ''' Like the other scalar setters this passes True. The empty and "nothing" states of the
        ''' date are dealt with only in the serialization callbacks, not on assignment.
        ''' </summary>
        Public Property InvoiceDueDate() As InsDateTime

            Get
                Return m_InvoiceDueDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_InvoiceDueDate, Value, NameOf(InvoiceDueDate), True)
            End Set
        End Property


        Public Property InvoiceAmount() As Decimal

            Get
                Return m_InvoiceAmount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InvoiceAmount, Value, NameOf(InvoiceAmount), True)
            End Set
        End Property

        Public Property CancelDate() As InsDateTime

            Get
                Return m_CancelDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_CancelDate, Value, NameOf(CancelDate), True)
            End Set
        End Property

        Public Property BillMethodId() As Integer

            Get
                Return m_BillMethodId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillMethodId, Value, NameOf(BillMethodId), True)
            End Set
        End Property

        Public Property SendToPeoplesoftAsEFTRefund() As Boolean

            Get
                Return m_SendToPeoplesoftAsEFTRefund
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SendToPeoplesoftAsEFTRefund, Value, NameOf(SendToPeoplesoftAsEFTRefund), True)
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime

            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffectiveDate, Value, NameOf(EffectiveDate), True)
            End Set
        End Property

        Public Property CheckAutoRefundPayeeId() As Integer

            Get
                Return m_CheckAutoRefundPayeeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckAutoRefundPayeeId, Value, NameOf(CheckAutoRefundPayeeId), True)
            End Set

        End Property
        Public Property CheckAutoRefundPayeeTypeId() As Integer

            Get
                Return m_CheckAutoRefundPayeeTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckAutoRefundPayeeTypeId, Value, NameOf(CheckAutoRefundPayeeTypeId), True)
            End Set

        End Property

        Public Property CheckPayeeNameId() As Integer

            Get
                Return m_CheckPayeeNameId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckPayeeNameId, Value, NameOf(CheckPayeeNameId), True)
            End Set

        End Property

        Public Property CheckPayeeAddressId() As Integer

            Get
                Return m_CheckPayeeAddressId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckPayeeAddressId, Value, NameOf(CheckPayeeAddressId), True)
            End Set

        End Property

        Public Property CheckPayeeAdditionalInterestListId() As Integer

            Get
                Return m_CheckPayeeAdditionalInterestListId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckPayeeAdditionalInterestListId, Value, NameOf(CheckPayeeAdditionalInterestListId), True)
            End Set

        End Property

        Public Property CheckPayeeDisplayName() As String

            Get
                Return m_CheckPayeeDisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CheckPayeeDisplayName, Value, NameOf(CheckPayeeDisplayName), True)
            End Set

        End Property

        ''' <summary>
        ''' NameOf([Future]) yields "Future", which matches the DataMember name given to m_Future,
        ''' so the name passed to SetFieldValue equals the serialized name.
        ''' </summary>
        Public Property [Future]() As InsCollection(Of Future)

            Get
                Return m_Future
            End Get
            Set(ByVal Value As InsCollection(Of Future))
                SetFieldValue(m_Future, Value, NameOf([Future]), False)
            End Set

        End Property

        Public Property PayPlanInvoiceDueDays() As Integer

            Get
                Return m_PayPlanInvoiceDueDays
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PayPlanInvoiceDueDays, Value, NameOf(PayPlanInvoiceDueDays), True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored collection itself. Items added to or removed from it
        ''' therefore change this object without passing through this setter or SetFieldValue.
        ''' </summary>
        Public Property AccountReceivables() As InsCollection(Of AccountReceivable)

            Get
                Return m_AccountReceivables
            End Get
            Set(ByVal Value As InsCollection(Of AccountReceivable))
                SetFieldValue(m_AccountReceivables, Value, NameOf(AccountReceivables), False)
            End Set

        End Property

        Public Property PayPlanCancelOption() As Integer

            Get
                Return m_PayPlanCancelOption
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PayPlanCancelOption, Value, NameOf(PayPlanCancelOption), True)
            End Set
        End Property

        Public Property PayPlanLeadDays() As Integer

            Get
                Return m_PayPlanLeadDays
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PayPlanLeadDays, Value, NameOf(PayPlanLeadDays), True)
            End Set
        End Property

        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_PolicyTermId, Value, NameOf(PolicyTermId), True)
            End Set
        End Property

        Public Property LinkatSubmit() As Boolean
            Get
                Return m_LinkatSubmit
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_LinkatSubmit, Value, NameOf(LinkatSubmit), True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, NameOf(CompanyStateLobId), True)
            End Set
        End Property

        Public Property BillingAccountLobOrderPolicyLinks() As InsCollection(Of BillingAccountLobOrderPolicyLink)

            Get
                Return m_BillingAccountLobOrderPolicyLinks
            End Get
            Set(ByVal Value As InsCollection(Of BillingAccountLobOrderPolicyLink))
                SetFieldValue(m_BillingAccountLobOrderPolicyLinks, Value, NameOf(BillingAccountLobOrderPolicyLinks), False)
            End Set

        End Property

        Public Property WithinPolicyTransaction() As Boolean
            Get
                Return m_WithinPolicyTransaction
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_WithinPolicyTransaction, Value, NameOf(WithinPolicyTransaction), True)
            End Set
        End Property

        Public Property SuppressInvoices() As Boolean
            Get
                Return m_SuppressInvoices
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SuppressInvoices, Value, NameOf(SuppressInvoices), True)
            End Set
        End Property
        Public Property AllowElectronicPayments() As Boolean
            Get
                Return m_AllowElectronicPayments
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_AllowElectronicPayments, Value, NameOf(AllowElectronicPayments), True)
            End Set
        End Property

        Public Property VariableDownPayment() As Boolean
            Get
                Return m_VariableDownPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_VariableDownPayment, value, NameOf(VariableDownPayment), True)
            End Set
        End Property

        ''' <summary>
        ''' This field has no DataMember, so OldPayplanID is not part of the data contract and is
        ''' lost on a data-contract round trip. Binary serialization, which the Serializable
        ''' attribute allows, still writes it, because the field is not marked NonSerialized.
        ''' </summary>
        Protected m_OldPayplanID As Integer
        Public Property OldPayplanID() As Integer

            Get
                Return m_OldPayplanID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OldPayplanID, Value, NameOf(OldPayplanID), True)
            End Set

        End Property


        ''' <summary>
        ''' Marked NonSerialized and not a DataMember, so the cached child list is never carried
        ''' across serialization. After deserialization it is Nothing, and Children rebuilds it on
        ''' first read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of TransactionData)
        ''' <summary>
        ''' These three collection fields are Private and declared after the properties that use
        ''' them. Their DataMember names equal the public property names, and none of the three is
        ''' registered in Children.
        ''' </summary>
        <DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)>
        Private m_AccountReceivables As InsCollection(Of AccountReceivable)
        <DataMember(Name:="BillingAccountLobOrderPolicyLinks", EmitDefaultValue:=False)>
        Private m_BillingAccountLobOrderPolicyLinks As InsCollection(Of BillingAccountLobOrderPolicyLink)
        <DataMember(Name:="Future", EmitDefaultValue:=False)>
        Private m_Future As InsCollection(Of Future)
        ''' <summary>
        ''' Builds the child list once and then returns the cached instance. It wraps
        ''' MyBase.Children so that children registered by the base class are included, then adds
        ''' the five single-object members. Each member gets a getter and a setter lambda, so shared
        ''' code can read or replace that member on any TransactionData.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Lazy creation: a second read finds m_Children set and returns the same instance,
                ' so the five registrations are not added twice.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of TransactionData)(MyBase.Children)
                    ' The registration name comes from NameOf, for example "CheckData". The setter
                    ' lambda assigns through the property, so a replacement made through Children
                    ' still goes through SetFieldValue.
                    m_Children.Add(Of RefundCheckData)(NameOf(CheckData), Function(x) x.CheckData, Sub(x, y) x.CheckData = y)
                    m_Children.Add(Of BillingAddressee)(NameOf(BillingAddressee), Function(x) x.BillingAddressee, Sub(x, y) x.BillingAddressee = y)
                    m_Children.Add(Of CreditCard)(NameOf(CreditCardData), Function(x) x.CreditCardData, Sub(x, y) x.CreditCardData = y)
                    m_Children.Add(Of EFT.EftAccountPolicy)(NameOf(PolicyEFT), Function(x) x.PolicyEFT, Sub(x, y) x.PolicyEFT = y)
                    m_Children.Add(Of PayrollDeduction.PayrollDeductionAccount)(NameOf(PayrollDeduction), Function(x) x.PayrollDeduction, Sub(x, y) x.PayrollDeduction = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before this object is written. A String.Empty string would still be emitted
        ''' because it is not the default value, whereas Nothing is omitted. Blank strings are
        ''' therefore set to Nothing here.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace also catches values such as "  ". A current policy of two spaces
            ' is dropped from the output rather than sent.
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_HurricaneBlackoutDescription) Then m_HurricaneBlackoutDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CheckPayeeDisplayName) Then m_CheckPayeeDisplayName = Nothing
            ' InsDateTime has separate empty and "nothing" states. Empty dates are moved to the
            ' nothing state before writing, and the two callbacks below move them back.
            If m_InvoiceDueDate.IsEmpty Then m_InvoiceDueDate.SetToNothing()
            If m_CancelDate.IsEmpty Then m_CancelDate.SetToNothing()
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod, so the object still holds
        ''' String.Empty and empty dates in memory. The undo is not exact: a value that was only
        ''' whitespace comes back as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_HurricaneBlackoutDescription Is Nothing Then m_HurricaneBlackoutDescription = String.Empty
            If m_CheckPayeeDisplayName Is Nothing Then m_CheckPayeeDisplayName = String.Empty
            ' Only dates in the nothing state are reset, so a date holding a real value is left
            ' untouched.
            If m_InvoiceDueDate.IsNothing Then m_InvoiceDueDate.SetToEmpty()
            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. The data contract serializer does not run field initializers, so
        ''' strings left out of the input arrive as Nothing. This restores String.Empty and empty
        ''' dates so that received objects match the usual in-memory state.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_HurricaneBlackoutDescription Is Nothing Then m_HurricaneBlackoutDescription = String.Empty
            If m_CheckPayeeDisplayName Is Nothing Then m_CheckPayeeDisplayName = String.Empty
            ' Mirrors OnSerializedMethod line for line. A string or date field that needs the same
            ' treatment has to be added to all three callbacks.
            If m_InvoiceDueDate.IsNothing Then m_InvoiceDueDate.SetToEmpty()
            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
