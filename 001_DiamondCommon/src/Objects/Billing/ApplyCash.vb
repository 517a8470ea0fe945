' Carries a flat set of payment fields (policy and billing-account identifiers, amounts, check,
' login and processor details, and Boolean flags), plus three attached payment objects, as a
' serializable InsObject with no business logic of its own. Each public property returns its
' backing field directly and writes through the inherited SetFieldValue. Scalar and string
' properties pass True as the last argument, and the three reference properties pass False. The
' Children property lazily registers those three references by name, with a getter and setter
' each, on top of the base class's children. Around serialization, blank strings and an empty
' CheckDate are swapped to Nothing so EmitDefaultValue:=False leaves them out, then swapped back
' after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Configuration

Namespace Objects.Billing
    ''' <summary>
    ''' Every DataMember below gives an explicit Name, so renaming a backing field or property
    ''' leaves the serialized member names unchanged; changing a Name or the contract namespace
    ''' changes what the other end must read. Serializable also admits runtime serialization, where
    ''' the fields themselves are the payload, and the OnSerializing, OnSerialized and
    ''' OnDeserialized hooks below run under either serializer.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ApplyCash
        Inherits InsObject


#Region "Constructor"
        ''' <summary>
        ''' The constructor body is empty, but field initializers still run. A new instance starts
        ''' with PolicyNo, CheckNum, LoginName and LoginDomain as String.Empty, ConfirmationNumber
        ''' and ExternalBatchNumber as Nothing, numbers at 0 and Booleans False. A deserializer that
        ''' creates the object without running its constructor skips those initializers.
        ''' </summary>
        Public Sub New()

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' These fields are the serialized state. With EmitDefaultValue:=False, any field at its
        ''' type default (0, 0D, False, Nothing) is left out of the output and reads back as that
        ''' same default; for example, PolicyId = 0 is not written and comes back as 0. PolicyId is
        ''' one of five fields that also carry a DataField name, with BillingFutureCashNum,
        ''' PrintRefundCheck, ExternalBatchNumber and ExternalDepositNumber.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' String.Empty is not the type default for String, so an empty PolicyNo would be written
        ''' out; the serializing hook turns blank values into Nothing so they are omitted like the
        ''' other defaults.
        ''' </summary>
        <DataMember(Name:="PolicyNo", EmitDefaultValue:=False)> Protected m_PolicyNo As String = String.Empty
        <DataMember(Name:="AdjustNum", EmitDefaultValue:=False)> Protected m_AdjustNum As Integer
        ''' <summary>
        ''' This field is Private rather than Protected, as are UsersId, EftAccountId,
        ''' GenerateBillingAccountRescission, HasReinstatementRules, DoNotUpgradeRenewal and the two
        ''' External fields. Derived classes must therefore reach it through its property and so
        ''' through SetFieldValue.
        ''' </summary>
        <DataField("billingfuturecash_num"), DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)> Private m_BillingFutureCashNum As Integer
        <DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> Protected m_TaxAmount As Decimal
        <DataMember(Name:="BillingCashId", EmitDefaultValue:=False)> Protected m_BillingCashId As Integer
        <DataMember(Name:="ConvertedServiceCharge", EmitDefaultValue:=False)> Protected m_ConvertedServiceCharge As Decimal
        <DataMember(Name:="IsAutomated", EmitDefaultValue:=False)> Protected m_IsAutomated As Boolean
        <DataMember(Name:="GenerateDeclineNoticePrintEvent", EmitDefaultValue:=False)> Protected m_GenerateDeclineNoticePrintEvent As Boolean
        <DataMember(Name:="PostingFromAccounting", EmitDefaultValue:=False)> Protected m_PostingFromAccounting As Boolean
        <DataMember(Name:="Validated", EmitDefaultValue:=False)> Protected m_Validated As Boolean
        <DataMember(Name:="IssueCheck", EmitDefaultValue:=False)> Protected m_IssueCheck As Boolean
        <DataMember(Name:="ReasonId", EmitDefaultValue:=False)> Protected m_ReasonId As Integer
        <DataMember(Name:="TransferNum", EmitDefaultValue:=False)> Protected m_TransferNum As Integer
        <DataMember(Name:="CashInSource", EmitDefaultValue:=False)> Protected m_CashInSource As Integer
        <DataMember(Name:="TaxVer", EmitDefaultValue:=False)> Protected m_TaxVer As Integer
        <DataMember(Name:="ConvertedPremium", EmitDefaultValue:=False)> Protected m_ConvertedPremium As Decimal
        <DataMember(Name:="IsFromFutureCash", EmitDefaultValue:=False)> Protected m_IsFromFutureCash As Boolean
        <DataMember(Name:="AccountingBatch", EmitDefaultValue:=False)> Protected m_AccountingBatch As Integer
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)> Protected m_CheckNum As String = String.Empty
        <DataMember(Name:="CashType", EmitDefaultValue:=False)> Protected m_CashType As Integer
        ''' <summary>
        ''' CheckDate has no initializer. The serialization hooks handle its empty and nothing
        ''' states with InsDateTime's own methods, in the same way they handle blank strings.
        ''' </summary>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> Protected m_CheckDate As InsDateTime
        <DataMember(Name:="CashNum", EmitDefaultValue:=False)> Protected m_CashNum As Integer
        <DataMember(Name:="ConvertedMiscCharge", EmitDefaultValue:=False)> Protected m_ConvertedMiscCharge As Decimal
        <DataMember(Name:="TransferPolicyId", EmitDefaultValue:=False)> Protected m_TransferPolicyId As Integer
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Protected m_Location As Integer
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        ''' <summary>
        ''' CashAmount, TaxAmount and the Converted amounts are separate Decimals; this class has no
        ''' code that sums them or checks one against another. An amount of 0D is omitted when
        ''' serialized and reads back as 0D.
        ''' </summary>
        <DataMember(Name:="CashAmount", EmitDefaultValue:=False)> Protected m_CashAmount As Decimal
        <DataMember(Name:="CheckItem", EmitDefaultValue:=False)> Protected m_CheckItem As Integer
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
        <DataMember(Name:="AccountPayment", EmitDefaultValue:=False)> Protected m_AccountPayment As Boolean
        <DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)> Protected m_BillingAccountCashId As Integer
        <DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceId As Integer
        <DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)> Protected m_BillingAccountInvoiceNum As Integer
        <DataMember(Name:="SuppressBillingReceipt", EmitDefaultValue:=False)> Protected m_SuppressBillingReceipt As Boolean
        <DataMember(Name:="SuppressAgencyEftReceipt", EmitDefaultValue:=False)> Protected m_SuppressAgencyEftReceipt As Boolean
        <DataMember(Name:="TransferFromSuspenseAccountId", EmitDefaultValue:=False)> Protected m_TransferFromSuspenseAccountId As Integer
        <DataMember(Name:="AccountingSuspendedCashId", EmitDefaultValue:=False)> Protected m_AccountingSuspendedCashId As Integer
        <DataMember(Name:="CheckPayeeTypeId", EmitDefaultValue:=False)> Protected m_CheckPayeeTypeId As Integer
        <DataMember(Name:="NsfFeeCharged", EmitDefaultValue:=False)> Protected m_NsfFeeCharged As Boolean
        <DataMember(Name:="TransferFromSuspense", EmitDefaultValue:=False)> Protected m_TransferFromSuspense As Boolean
        <DataMember(Name:="ConvertedMchg", EmitDefaultValue:=False)> Protected m_ConvertedMchg As Decimal
        <DataMember(Name:="ConvertedSchg", EmitDefaultValue:=False)> Protected m_ConvertedSchg As Decimal
        <DataMember(Name:="AccountingPayQueueId", EmitDefaultValue:=False)> Protected m_AccountingPayQueueId As Integer
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        <DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> Private m_EftAccountId As Integer
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> Protected m_LoginName As String = String.Empty
        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> Protected m_LoginDomain As String = String.Empty
        <DataMember(Name:="AccountingPayQueueErrorStatus", EmitDefaultValue:=False)> Protected m_AccountingPayQueueErrorStatus As Boolean
        ''' <summary>
        ''' Unlike the other strings handled by the hooks, ConfirmationNumber has no initializer. It
        ''' is Nothing on a new object until a serialize or deserialize pass sets it to
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="ConfirmationNumber", EmitDefaultValue:=False)> Protected m_ConfirmationNumber As String
        <DataMember(Name:="GenerateBillingAccountRescission", EmitDefaultValue:=False)> Private m_GenerateBillingAccountRescission As Boolean
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> Protected m_CurrentOutstandingAmount As Decimal
        <DataMember(Name:="AmountToReinstate", EmitDefaultValue:=False)> Protected m_AmountToReinstate As Decimal
        ''' <summary>
        ''' ReinstatementRules and HasReinstatementRules are stored separately and this class has no
        ''' code that keeps them in step, so callers that set the rules object also set the flag
        ''' themselves.
        ''' </summary>
        <DataMember(Name:="ReinstatementRules", EmitDefaultValue:=False)> Protected m_ReinstatementRules As ReinstatementRules
        <DataMember(Name:="HasReinstatementRules", EmitDefaultValue:=False)> Private m_HasReinstatementRules As Boolean
        <DataField("print_refund_check"), DataMember(Name:="PrintRefundCheck", EmitDefaultValue:=False)> Protected m_PrintRefundCheck As Boolean
        <DataMember(Name:="DoNotUpgradeRenewal", EmitDefaultValue:=False)> Private m_DoNotUpgradeRenewal As Boolean
        ''' <summary>
        ''' The total for the processor and the flag marking this payment as part of it are likewise
        ''' separate fields that this class never derives from each other or from CashAmount.
        ''' </summary>
        <DataMember(Name:="TotalAccountPaymentAmountForProcessor", EmitDefaultValue:=False)> Protected m_TotalAccountPaymentAmountForProcessor As Decimal
        <DataMember(Name:="IsPartOfAccountPaymentToProcessor", EmitDefaultValue:=False)> Protected m_IsPartOfAccountPaymentToProcessor As Boolean
        ''' <summary>
        ''' ExternalBatchNumber is a string that none of the serialization hooks touch, so it can
        ''' hold Nothing before and after a round trip, unlike PolicyNo or CheckNum.
        ''' </summary>
        <DataField("external_batch_number"), DataMember(Name:="ExternalBatchNumber", EmitDefaultValue:=False)> Private m_ExternalBatchNumber As String
        <DataField("external_deposit_number"), DataMember(Name:="ExternalDepositNumber", EmitDefaultValue:=False)> Private m_ExternalDepositNumber As Integer

        ''' <summary>
        ''' Every property follows one shape. The getter returns the field. The setter passes the
        ''' field, the new value, a name literal and a flag to the inherited SetFieldValue instead
        ''' of assigning directly. Each name literal matches its property name exactly, so a renamed
        ''' property needs its literal renamed too.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' True is passed here and in every scalar, string and date setter, and also in the
                ' ReinstatementRules setter; only the three properties in the References region
                ' pass False.
                Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property PolicyNo As String
            Get
                Return m_PolicyNo
            End Get
            Set(value As String)
                ' The setter accepts Nothing or whitespace as given. The hooks then normalize the
                ' value: "  " set here is written as absent and left as String.Empty after the
                ' write, so the blank spacing itself is not kept.
                Me.SetFieldValue(m_PolicyNo, value, "PolicyNo", True)
            End Set
        End Property

        Public Property AdjustNum As Integer
            Get
                Return m_AdjustNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AdjustNum, value, "AdjustNum", True)
            End Set
        End Property

        ''' <summary>
        ''' BillingFutureCashNum and IsFromFutureCash are stored independently; setting the number
        ''' does not set the flag.
        ''' </summary>
        Public Property BillingFutureCashNum As Integer
            Get
                Return m_BillingFutureCashNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingFutureCashNum, value, "BillingFutureCashNum", True)
            End Set
        End Property

        Public Property TaxAmount As Decimal
            Get
                Return m_TaxAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_TaxAmount, value, "TaxAmount", True)
            End Set
        End Property

        Public Property BillingCashId As Integer
            Get
                Return m_BillingCashId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingCashId, value, "BillingCashId", True)
            End Set
        End Property

        Public Property ConvertedServiceCharge As Decimal
            Get
                Return m_ConvertedServiceCharge
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_ConvertedServiceCharge, value, "ConvertedServiceCharge", True)
            End Set
        End Property

        Public Property IsAutomated As Boolean
            Get
                Return m_IsAutomated
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_IsAutomated, value, "IsAutomated", True)
            End Set
        End Property

        Public Property GenerateDeclineNoticePrintEvent As Boolean
            Get
                Return m_GenerateDeclineNoticePrintEvent
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_GenerateDeclineNoticePrintEvent, value, "GenerateDeclineNoticePrintEvent", True)
            End Set
        End Property

        Public Property PostingFromAccounting As Boolean
            Get
                Return m_PostingFromAccounting
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_PostingFromAccounting, value, "PostingFromAccounting", True)
            End Set
        End Property

        Public Property Validated As Boolean
            Get
                Return m_Validated
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_Validated, value, "Validated", True)
            End Set
        End Property

        Public Property IssueCheck As Boolean
            Get
                Return m_IssueCheck
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_IssueCheck, value, "IssueCheck", True)
            End Set
        End Property

        Public Property ReasonId As Integer
            Get
                Return m_ReasonId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ReasonId, value, "ReasonId", True)
            End Set
        End Property

        Public Property TransferNum As Integer
            Get
                Return m_TransferNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_TransferNum, value, "TransferNum", True)
            End Set
        End Property

        Public Property CashInSource As Integer
            Get
                Return m_CashInSource
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CashInSource, value, "CashInSource", True)
            End Set
        End Property

        Public Property TaxVer As Integer
            Get
                Return m_TaxVer
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_TaxVer, value, "TaxVer", True)
            End Set
        End Property

        Public Property ConvertedPremium As Decimal
            Get
                Return m_ConvertedPremium
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_ConvertedPremium, value, "ConvertedPremium", True)
            End Set
        End Property

        Public Property IsFromFutureCash As Boolean
            Get
                Return m_IsFromFutureCash
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_IsFromFutureCash, value, "IsFromFutureCash", True)
            End Set
        End Property

        Public Property AccountingBatch As Integer
            Get
                Return m_AccountingBatch
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AccountingBatch, value, "AccountingBatch", True)
            End Set
        End Property

        Public Property CheckNum As String
            Get
                Return m_CheckNum
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CheckNum, value, "CheckNum", True)
            End Set
        End Property

        Public Property CashType As Integer
            Get
                Return m_CashType
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CashType, value, "CashType", True)
            End Set
        End Property

        ''' <summary>
        ''' CheckDate goes through SetFieldValue like the scalar properties. Its empty and nothing
        ''' states only change inside the serialization hooks.
        ''' </summary>
        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

        Public Property CashNum As Integer
            Get
                Return m_CashNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CashNum, value, "CashNum", True)
            End Set
        End Property

        Public Property ConvertedMiscCharge As Decimal
            Get
                Return m_ConvertedMiscCharge
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_ConvertedMiscCharge, value, "ConvertedMiscCharge", True)
            End Set
        End Property

        Public Property TransferPolicyId As Integer
            Get
                Return m_TransferPolicyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_TransferPolicyId, value, "TransferPolicyId", True)
            End Set
        End Property

        Public Property Location As Integer
            Get
                Return m_Location
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_Location, value, "Location", True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property CashAmount As Decimal
            Get
                Return m_CashAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_CashAmount, value, "CashAmount", True)
            End Set
        End Property

        Public Property CheckItem As Integer
            Get
                Return m_CheckItem
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CheckItem, value, "CheckItem", True)
            End Set
        End Property

        Public Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        ''' <summary>
        ''' AccountPayment is a plain flag; this class has no code that ties it to BillingAccountId
        ''' or to the other BillingAccount identifiers.
        ''' </summary>
        Public Property AccountPayment As Boolean
            Get
                Return m_AccountPayment
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_AccountPayment, value, "AccountPayment", True)
            End Set
        End Property

        Public Property BillingAccountCashId As Integer
            Get
                Return m_BillingAccountCashId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingAccountCashId, value, "BillingAccountCashId", True)
            End Set
        End Property

        Public Property BillingAccountInvoiceId As Integer
            Get
                Return m_BillingAccountInvoiceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingAccountInvoiceId, value, "BillingAccountInvoiceId", True)
            End Set
        End Property

        Public Property BillingAccountInvoiceNum As Integer
            Get
                Return m_BillingAccountInvoiceNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_BillingAccountInvoiceNum, value, "BillingAccountInvoiceNum", True)
            End Set
        End Property

        Public Property SuppressBillingReceipt As Boolean
            Get
                Return m_SuppressBillingReceipt
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_SuppressBillingReceipt, value, "SuppressBillingReceipt", True)
            End Set
        End Property

        Public Property SuppressAgencyEftReceipt As Boolean
            Get
                Return m_SuppressAgencyEftReceipt
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_SuppressAgencyEftReceipt, value, "SuppressAgencyEftReceipt", True)
            End Set
        End Property

        ''' <summary>
        ''' TransferFromSuspenseAccountId and the TransferFromSuspense flag are separate fields with
        ''' no link enforced here.
        ''' </summary>
        Public Property TransferFromSuspenseAccountId As Integer
            Get
                Return m_TransferFromSuspenseAccountId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_TransferFromSuspenseAccountId, value, "TransferFromSuspenseAccountId", True)
            End Set
        End Property

        Public Property AccountingSuspendedCashId As Integer
            Get
                Return m_AccountingSuspendedCashId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AccountingSuspendedCashId, value, "AccountingSuspendedCashId", True)
            End Set
        End Property

        Public Property CheckPayeeTypeId As Integer
            Get
                Return m_CheckPayeeTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CheckPayeeTypeId, value, "CheckPayeeTypeId", True)
            End Set
        End Property

        Public Property NsfFeeCharged As Boolean
            Get
                Return m_NsfFeeCharged
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_NsfFeeCharged, value, "NsfFeeCharged", True)
            End Set
        End Property

        Public Property TransferFromSuspense As Boolean
            Get
                Return m_TransferFromSuspense
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_TransferFromSuspense, value, "TransferFromSuspense", True)
            End Set
        End Property

        Public Property ConvertedMchg As Decimal
            Get
                Return m_ConvertedMchg
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_ConvertedMchg, value, "ConvertedMchg", True)
            End Set
        End Property

        Public Property ConvertedSchg As Decimal
            Get
                Return m_ConvertedSchg
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_ConvertedSchg, value, "ConvertedSchg", True)
            End Set
        End Property

        Public Property AccountingPayQueueId As Integer
            Get
                Return m_AccountingPayQueueId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AccountingPayQueueId, value, "AccountingPayQueueId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property EftAccountId As Integer
            Get
                Return m_EftAccountId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_EftAccountId, value, "EftAccountId", True)
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LoginName, value, "LoginName", True)
            End Set
        End Property

        Public Property LoginDomain As String
            Get
                Return m_LoginDomain
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LoginDomain, value, "LoginDomain", True)
            End Set
        End Property

        Public Property AccountingPayQueueErrorStatus As Boolean
            Get
                Return m_AccountingPayQueueErrorStatus
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_AccountingPayQueueErrorStatus, value, "AccountingPayQueueErrorStatus", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing on a new instance, because the field starts without a
        ''' value and only the hooks replace Nothing with String.Empty.
        ''' </summary>
        Public Property ConfirmationNumber As String
            Get
                Return m_ConfirmationNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ConfirmationNumber, value, "ConfirmationNumber", True)
            End Set
        End Property

        Public Property GenerateBillingAccountRescission As Boolean
            Get
                Return m_GenerateBillingAccountRescission
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_GenerateBillingAccountRescission, value, "GenerateBillingAccountRescission", True)
            End Set
        End Property

        Public Property CurrentOutstandingAmount As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
            End Set
        End Property

        Public Property AmountToReinstate As Decimal
            Get
                Return m_AmountToReinstate
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_AmountToReinstate, value, "AmountToReinstate", True)
            End Set
        End Property

        ''' <summary>
        ''' This is an object-valued property, yet its setter passes True like the scalars rather
        ''' than False like the References region. It is not registered in Children either.
        ''' </summary>
        Public Property ReinstatementRules As ReinstatementRules
            Get
                Return m_ReinstatementRules
            End Get
            Set(value As ReinstatementRules)
                Me.SetFieldValue(m_ReinstatementRules, value, "ReinstatementRules", True)
            End Set
        End Property

        Public Property HasReinstatementRules As Boolean
            Get
                Return m_HasReinstatementRules
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_HasReinstatementRules, value, "HasReinstatementRules", True)
            End Set
        End Property

        Public Property PrintRefundCheck As Boolean
            Get
                Return m_PrintRefundCheck
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_PrintRefundCheck, value, "PrintRefundCheck", True)
            End Set
        End Property

        Public Property DoNotUpgradeRenewal As Boolean
            Get
                Return m_DoNotUpgradeRenewal
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_DoNotUpgradeRenewal, value, "DoNotUpgradeRenewal", True)
            End Set
        End Property

        Public Property TotalAccountPaymentAmountForProcessor As Decimal
            Get
                Return m_TotalAccountPaymentAmountForProcessor
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_TotalAccountPaymentAmountForProcessor, value, "TotalAccountPaymentAmountForProcessor", True)
            End Set
        End Property

        Public Property IsPartOfAccountPaymentToProcessor As Boolean
            Get
                Return m_IsPartOfAccountPaymentToProcessor
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_IsPartOfAccountPaymentToProcessor, value, "IsPartOfAccountPaymentToProcessor", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter can return Nothing both before and after serialization, since no hook
        ''' normalizes this field.
        ''' </summary>
        Public Property ExternalBatchNumber As String
            Get
                Return m_ExternalBatchNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ExternalBatchNumber, value, "ExternalBatchNumber", True)
            End Set
        End Property

        Public Property ExternalDepositNumber As Integer
            Get
                Return m_ExternalDepositNumber
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ExternalDepositNumber, value, "ExternalDepositNumber", True)
            End Set
        End Property
#End Region

#Region "References"
        ''' <summary>
        ''' These three reference objects are the ones registered in Children below; when unset they
        ''' are Nothing and are omitted from serialized output.
        ''' </summary>
        <DataMember(Name:="CreditCardData", EmitDefaultValue:=False)> Protected m_CreditCardData As CreditCard
        <DataMember(Name:="EFTData", EmitDefaultValue:=False)> Protected m_EFTData As Common.Objects.EFT.Eft
        <DataMember(Name:="ExternalPayment", EmitDefaultValue:=False)> Protected m_ExternalPayment As BillingCashExternalPayment

        ''' <summary>
        ''' The three reference setters pass False to SetFieldValue, unlike every property in the
        ''' Properties region.
        ''' </summary>
        Public Property CreditCardData As CreditCard
            Get
                Return m_CreditCardData
            End Get
            Set(value As CreditCard)
                Me.SetFieldValue(m_CreditCardData, value, "CreditCardData", False)
            End Set
        End Property

        Public Property EFTData As Common.Objects.EFT.Eft
            Get
                Return m_EFTData
            End Get
            Set(value As Common.Objects.EFT.Eft)
                Me.SetFieldValue(m_EFTData, value, "EFTData", False)
            End Set
        End Property

        Public Property ExternalPayment As BillingCashExternalPayment
            Get
                Return m_ExternalPayment
            End Get
            Set(value As BillingCashExternalPayment)
                Me.SetFieldValue(m_ExternalPayment, value, "ExternalPayment", False)
            End Set
        End Property
#End Region

#Region "Children"
        ''' <summary>
        ''' The field is NonSerialized and has no DataMember, so the registry is never written.
        ''' After deserialization it is Nothing, and the getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ApplyCash)
        ''' <summary>
        ''' Overrides the base property, so code that holds this object as an InsObject also gets
        ''' the three extra registrations.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Common.Objects.Children
            Get
                ' The collection is built once per instance and cached; later reads return the
                ' same object without re-adding entries.
                If (m_Children Is Nothing) Then
                    ' Passing MyBase.Children to the constructor layers these registrations onto
                    ' the base class's own children instead of starting from an empty collection.
                    m_Children = New Children(Of ApplyCash)(MyBase.Children)

                    ' Each registration pairs a name with a getter and a setter lambda over
                    ' ApplyCash; the names match the property and DataMember names. A new
                    ' reference property appears in this collection only if a matching Add line is
                    ' written here.
                    m_Children.Add(Of BillingCashExternalPayment)("ExternalPayment", Function(x) x.ExternalPayment, Sub(x, y) x.ExternalPayment = y)
                    m_Children.Add(Of CreditCard)("CreditCardData", Function(x) x.CreditCardData, Sub(x, y) x.CreditCardData = y)
                    m_Children.Add(Of [EFT].Eft)("EFTData", Function(x) x.EFTData, Sub(x, y) x.EFTData = y)
                End If
                ' Returns the cached collection typed as the base Children type, as the override's
                ' signature requires.
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization"
        ''' <summary>
        ''' Runs just before the object is written. Empty or whitespace-only strings become Nothing
        ''' so EmitDefaultValue:=False omits them; for example, CheckNum = "" is not written at all
        ''' instead of being written as an empty value.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNo) Then m_PolicyNo = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
            If String.IsNullOrWhiteSpace(m_ConfirmationNumber) Then m_ConfirmationNumber = Nothing
            ' CheckDate gets the same treatment: its empty state is switched to its nothing state
            ' before writing, so it can be left out like the strings.
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs right after writing and undoes the swap, so the live object goes back to
        ''' String.Empty for these fields. Without it, code reading these strings after a save would
        ''' find Nothing. The net effect on the object is that whitespace values become
        ''' String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            ' A ConfirmationNumber that was Nothing from the start also becomes String.Empty here,
            ' even though the serializing step did not change it.
            If m_ConfirmationNumber Is Nothing Then m_ConfirmationNumber = String.Empty
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' Runs after reading. Omitted members stay Nothing because the object was created without
        ''' field initializers, so the same normalization applies: all five strings end as
        ''' String.Empty rather than Nothing, which also differs from a new instance's Nothing
        ''' ConfirmationNumber.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            If m_ConfirmationNumber Is Nothing Then m_ConfirmationNumber = String.Empty
            ' A CheckDate that was omitted, and so read back in its nothing state, is returned to
            ' its empty state to match what the rest of the object uses.
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
