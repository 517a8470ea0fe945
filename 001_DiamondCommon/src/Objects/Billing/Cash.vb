' Holds one billing cash row as a data-contract object. Each column-backed field pairs a DataField
' column name with a DataMember wire name, and each public property reads its field directly and
' writes through the base-class SetFieldValue with the property's name. Three related objects
' (token payment, card token data and user) are created on first read and registered in a lazily
' built Children list through getter and setter delegates. Serialization hooks turn blank strings
' and empty dates into Nothing before writing, so EmitDefaultValue:=False leaves them out. After
' writing and after reading, the hooks put String.Empty and empty dates back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.CreditCard

Namespace Objects.Billing
    ''' <summary>
    '''This object is used to hold information related to Transaction OpCash transaction and displayed in bottom pane grid
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingCash", "billingcash_id", "policy_id", "billingcash_num")>
    Public Class Cash
        Inherits InsTableObject
        Implements Interfaces.IStatusCode

        ''' <summary>
        ''' Protected, like m_BillingInvoiceDataNum, m_PayTo, m_RoutingNumber, m_AccountNumber and
        ''' m_StatusCode, so derived classes can read or assign it directly without going through
        ''' SetFieldValue. The policy_id column is also the fourth name passed to the DataTable
        ''' attribute on the class.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing on a newly constructed object.
        ''' Deserialization does not run field initializers, which is why OnDeserializedMethod
        ''' restores the same default when the member is absent from the data.
        ''' </summary>
        <DataField("check_num")>
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)>
        Dim m_CheckNum As String = String.Empty

        <DataField("billingcashtype_id")>
        <DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)>
        Dim m_BillingCashTypeId As Int32

        ''' <summary>
        ''' With EmitDefaultValue:=False, a value of 0 is left out of the serialized output, and on
        ''' reading the missing member leaves the Decimal at 0, so a round trip still yields 0. The
        ''' same holds for the Int32, Decimal and Boolean members of this class, where the default
        ''' is 0 or False.
        ''' </summary>
        <DataField("unapplied_amount")>
        <DataMember(Name:="UnappliedAmount", EmitDefaultValue:=False)>
        Dim m_UnappliedAmount As Decimal

        <DataField("unapplied_premcredit")>
        <DataMember(Name:="UnappliedPremiumCredit", EmitDefaultValue:=False)>
        Dim m_UnappliedPremiumCredit As Decimal

        ''' <summary>
        ''' The billingcash_id column is the third name given to the DataTable attribute on the
        ''' class. The billingcash_num column of m_BillingCashNum is the fifth.
        ''' </summary>
        <DataField("billingcash_id")>
        <DataMember(Name:="BillingCashId", EmitDefaultValue:=False)>
        Dim m_BillingCashId As Int32

        <DataField("peoplesoftstatus_id")>
        <DataMember(Name:="PeopleSoftStatusId", EmitDefaultValue:=False)>
        Dim m_PeopleSoftStatusId As Int32

        ''' <summary>
        ''' ExportDate, CheckDate, PriorLegalDate and PriorCancelDate are switched between their
        ''' empty and nothing states by the serialization hooks below. ExternalDepositDate is the
        ''' one InsDateTime field those hooks leave alone.
        ''' </summary>
        <DataField("export_date")>
        <DataMember(Name:="ExportDate", EmitDefaultValue:=False)>
        Dim m_ExportDate As InsDateTime

        <DataField("checkitem_id")>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
        Dim m_CheckItemId As Int32

        ''' <summary>
        ''' The string TransferFromPolicy and the Int32 TransferFromPolicyId are separate columns.
        ''' Setting one never updates the other in this class, and the same is true of
        ''' TransferToPolicy and TransferToPolicyId.
        ''' </summary>
        <DataField("transfer_from_policy")>
        <DataMember(Name:="TransferFromPolicy", EmitDefaultValue:=False)>
        Dim m_TransferFromPolicy As String = String.Empty

        <DataField("check_date")>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Dim m_CheckDate As InsDateTime

        <DataField("prior_legal_date")>
        <DataMember(Name:="PriorLegalDate", EmitDefaultValue:=False)>
        Dim m_PriorLegalDate As InsDateTime

        <DataField("prior_cancel_date")>
        <DataMember(Name:="PriorCancelDate", EmitDefaultValue:=False)>
        Dim m_PriorCancelDate As InsDateTime

        ''' <summary>
        ''' Amount, UnappliedAmount, UnappliedPremiumCredit and TaxAmount are stored independently.
        ''' Nothing in this class checks one against another or limits their sign or scale.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Dim m_Amount As Decimal

        <DataField("billingcash_num")>
        <DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
        Dim m_BillingCashNum As Int32

        <DataField("billingfuturecash_num")>
        <DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)>
        Dim m_BillingFutureCashNum As Int32

        <DataField("transfer_to_policy")>
        <DataMember(Name:="TransferToPolicy", EmitDefaultValue:=False)>
        Dim m_TransferToPolicy As String = String.Empty

        <DataField("billingcashinsource_id")>
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)>
        Dim m_BillingCashInSourceId As Int32

        <DataField("accountingsuspendedcash_id")>
        <DataMember(Name:="AccountingSuspendedCashId", EmitDefaultValue:=False)>
        Dim m_AccountingSuspendedCashId As Int32

        <DataField("adjust_num")>
        <DataMember(Name:="AdjustNum", EmitDefaultValue:=False)>
        Dim m_AdjustNum As Int32

        ''' <summary>
        ''' BillingAccountCashId, BillingAccountInvoiceId and BillingAccountInvoiceNum are
        ''' independent columns. No property here fills one from another, so callers must keep them
        ''' consistent themselves.
        ''' </summary>
        <DataField("billingaccountcash_id")>
        <DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)>
        Dim m_BillingAccountCashId As Int32

        <DataField("billingaccountinvoice_id")>
        <DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)>
        Dim m_BillingAccountInvoiceId As Int32

        <DataField("billingaccountinvoice_num")>
        <DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)>
        Dim m_BillingAccountInvoiceNum As Int32

        <DataField("billingreason_id")>
        <DataMember(Name:="BillingReasonId", EmitDefaultValue:=False)>
        Dim m_BillingReasonId As Int32

        <DataField("billinggroupingreason_id")>
        <DataMember(Name:="BillingGroupingReasonId", EmitDefaultValue:=False)>
        Dim m_BillingGroupingReasonId As Int32

        <DataField("exportstatus_id")>
        <DataMember(Name:="ExportStatusId", EmitDefaultValue:=False)>
        Dim m_ExportStatusId As Int32

        <DataField("printprocess_id")>
        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        Dim m_PrintProcessId As Int32

        <DataField("receiptprintprocess_id")>
        <DataMember(Name:="ReceiptPrintProcessId", EmitDefaultValue:=False)>
        Dim m_ReceiptPrintProcessId As Int32

        ''' <summary>
        ''' Typed as NameAddressSource rather than Int32 even though the column name ends in _id.
        ''' MailToTypeId further down follows the same pattern.
        ''' </summary>
        <DataField("checkpayeetype_id")>
        <DataMember(Name:="CheckPayeeTypeId", EmitDefaultValue:=False)>
        Dim m_CheckPayeeTypeId As NameAddressSource

        <DataField("transfer_from_policy_id")>
        <DataMember(Name:="TransferFromPolicyId", EmitDefaultValue:=False)>
        Dim m_TransferFromPolicyId As Int32

        <DataField("transfer_from_suspenseaccount_id")>
        <DataMember(Name:="TransferFromSuspenseAccountId", EmitDefaultValue:=False)>
        Dim m_TransferFromSuspenseAccountId As Int32

        <DataField("transfer_to_policy_id")>
        <DataMember(Name:="TransferToPolicyId", EmitDefaultValue:=False)>
        Dim m_TransferToPolicyId As Int32

        <DataField("transfer_num")>
        <DataMember(Name:="TransferNum", EmitDefaultValue:=False)>
        Dim m_TransferNum As Int32

        <DataField("billingaccount_payment")>
        <DataMember(Name:="BillingAccountPayment", EmitDefaultValue:=False)>
        Dim m_BillingAccountPayment As Boolean


        <DataField("tax_amount")>
        <DataMember(Name:="TaxAmount", EmitDefaultValue:=False)>
        Dim m_TaxAmount As Decimal

        <DataField("billingactivityorder")>
        <DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)>
        Dim m_BillingActivityOrder As Int32

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Dim m_UsersId As Int32

        <DataField("accountingbatch_id")>
        <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)>
        Dim m_AccountingBatchId As Int32

        <DataField("billinglocation_id")>
        <DataMember(Name:="BillingLocationId", EmitDefaultValue:=False)>
        Dim m_BillingLocationId As Int32

        <DataField("tax_version")>
        <DataMember(Name:="TaxVersion", EmitDefaultValue:=False)>
        Dim m_TaxVersion As Int32

        <DataField("billinggrouping_num")>
        <DataMember(Name:="BillingGroupingNum", EmitDefaultValue:=False)>
        Dim m_BillingGroupingNum As Int32

        <DataField("accountingpayqueue_id")>
        <DataMember(Name:="AccountingPayQueueId", EmitDefaultValue:=False)>
        Dim m_AccountingPayQueueId As Int32

        ''' <summary>
        ''' The three object members from here on carry no DataField attribute, so they map to no
        ''' column of this row. They are serialized as nested data members and are registered in the
        ''' Children list.
        ''' </summary>
        <DataMember(Name:="TokenPayment", EmitDefaultValue:=False)>
        Dim m_TokenPayment As TokenPayment

        <DataMember(Name:="CreditCardTokenData", EmitDefaultValue:=False)>
        Dim m_CreditCardTokenData As Objects.CreditCard.CreditCardTokenData

        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Dim m_User As User

        <DataField("eftaccount_id")>
        <DataMember(Name:="EftAccountId", EmitDefaultValue:=False)>
        Dim m_EftAccountId As Int32

        ''' <summary>
        ''' Unlike most string fields in this class, it has no initializer and is not touched by the
        ''' serialization hooks. It can therefore be Nothing on a new object and after
        ''' deserialization when the member is absent.
        ''' </summary>
        <DataField("external_batch_number")>
        <DataMember(Name:="ExternalBatchNumber", EmitDefaultValue:=False)>
        Dim m_ExternalBatchNumber As String

        <DataField("external_deposit_number")>
        <DataMember(Name:="ExternalDepositNumber", EmitDefaultValue:=False)>
        Dim m_ExternalDepositNumber As Int32

        <DataField("external_deposit_date")>
        <DataMember(Name:="ExternalDepositDate", EmitDefaultValue:=False)>
        Dim m_ExternalDepositDate As InsDateTime

        ''' <summary>
        ''' The fields from here through m_MailToName2 pass a second True argument to DataField,
        ''' which the earlier fields do not.
        ''' </summary>
        <DataField("billinginvoicedata_num", True)>
        <DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)>
        Protected m_BillingInvoiceDataNum As Int32

        <DataField("pay_to", True)>
        <DataMember(Name:="PayTo", EmitDefaultValue:=False)>
        Protected m_PayTo As String = String.Empty

        ''' <summary>
        ''' RoutingNumber and AccountNumber start as Nothing on a new object. Once the object has
        ''' been serialized or deserialized, the hooks leave them as String.Empty when they were
        ''' blank, and CurrentPolicy, PeopleSoftStatusDscr, CheckStatus and LoginName behave the
        ''' same way.
        ''' </summary>
        <DataField("routing_number", True)>
        <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
        Protected m_RoutingNumber As String

        <DataField("account_number", True)>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Protected m_AccountNumber As String

        <DataField("current_policy", True)>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Dim m_CurrentPolicy As String

        ''' <summary>
        ''' Uses the same NameAddressSource type as m_CheckPayeeTypeId.
        ''' </summary>
        <DataField("mail_to_type_id", True)>
        <DataMember(Name:="MailToTypeId", EmitDefaultValue:=False)>
        Dim m_MailToTypeId As NameAddressSource

        <DataField("peoplesoftstatus_dscr", True)>
        <DataMember(Name:="PeopleSoftStatusDscr", EmitDefaultValue:=False)>
        Dim m_PeopleSoftStatusDscr As String

        <DataField("checkstatus", True)>
        <DataMember(Name:="CheckStatus", EmitDefaultValue:=False)>
        Dim m_CheckStatus As String

        ''' <summary>
        ''' LoginName, UsersId and the User child object are separate members. This class derives
        ''' none of them from the others, so changing UsersId does not change User or LoginName.
        ''' </summary>
        <DataField("login_name", True)>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Dim m_LoginName As String

        <DataField("mail_to_address", True)>
        <DataMember(Name:="MailToAddress", EmitDefaultValue:=False)>
        Dim m_MailToAddress As String = String.Empty

        <DataField("mail_to_name1", True)>
        <DataMember(Name:="MailToName1", EmitDefaultValue:=False)>
        Dim m_MailToName1 As String = String.Empty

        <DataField("mail_to_name2", True)>
        <DataMember(Name:="MailToName2", EmitDefaultValue:=False)>
        Dim m_MailToName2 As String = String.Empty

        ''' <summary>
        ''' A DataMember without a DataField, so the status code travels with the serialized object
        ''' but is not tied to a column. It backs the IStatusCode implementation further down.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As Int32

        ''' <summary>
        ''' Lazily built registry of child objects. It has no DataMember and is marked
        ''' NonSerialized, so a deserialized copy starts with Nothing here and builds a fresh list
        ''' on its first access to Children.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of Cash)

        ''' <summary>
        ''' Every scalar property follows this pattern: the getter returns the field as it is, and
        ''' the setter hands the field, the new value and the property name to SetFieldValue instead
        ''' of assigning the field itself. The name string must match the property name used in the
        ''' other setters of this pattern.
        ''' </summary>
        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing here is allowed. A later serialization round trip turns it into
        ''' String.Empty, because OnSerializingMethod treats Nothing as blank and OnSerializedMethod
        ''' replaces it.
        ''' </summary>
        Public Property CheckNum As String
            Get
                Return m_CheckNum
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNum, value, "CheckNum")
            End Set
        End Property

        Public Property BillingCashTypeId As Int32
            Get
                Return m_BillingCashTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingCashTypeId, value, "BillingCashTypeId")
            End Set
        End Property

        Public Property UnappliedAmount As Decimal
            Get
                Return m_UnappliedAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_UnappliedAmount, value, "UnappliedAmount")
            End Set
        End Property

        Public Property UnappliedPremiumCredit As Decimal
            Get
                Return m_UnappliedPremiumCredit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_UnappliedPremiumCredit, value, "UnappliedPremiumCredit")
            End Set
        End Property

        Public Property BillingCashId As Int32
            Get
                Return m_BillingCashId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingCashId, value, "BillingCashId")
            End Set
        End Property

        Public Property PeopleSoftStatusId As Int32
            Get
                Return m_PeopleSoftStatusId
            End Get
            Set(value As Int32)
                SetFieldValue(m_PeopleSoftStatusId, value, "PeopleSoftStatusId")
            End Set
        End Property

        ''' <summary>
        ''' An empty date assigned here is written out in its nothing state during serialization and
        ''' comes back as an empty date, both on this object and on the deserialized copy.
        ''' </summary>
        Public Property ExportDate As InsDateTime
            Get
                Return m_ExportDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExportDate, value, "ExportDate")
            End Set
        End Property

        Public Property CheckItemId As Int32
            Get
                Return m_CheckItemId
            End Get
            Set(value As Int32)
                SetFieldValue(m_CheckItemId, value, "CheckItemId")
            End Set
        End Property

        Public Property TransferFromPolicy As String
            Get
                Return m_TransferFromPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_TransferFromPolicy, value, "TransferFromPolicy")
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CheckDate, value, "CheckDate")
            End Set
        End Property

        Public Property PriorLegalDate As InsDateTime
            Get
                Return m_PriorLegalDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PriorLegalDate, value, "PriorLegalDate")
            End Set
        End Property

        Public Property PriorCancelDate As InsDateTime
            Get
                Return m_PriorCancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PriorCancelDate, value, "PriorCancelDate")
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount")
            End Set
        End Property

        Public Property BillingCashNum As Int32
            Get
                Return m_BillingCashNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingCashNum, value, "BillingCashNum")
            End Set
        End Property

        Public Property BillingFutureCashNum As Int32
            Get
                Return m_BillingFutureCashNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingFutureCashNum, value, "BillingFutureCashNum")
            End Set
        End Property

        Public Property TransferToPolicy As String
            Get
                Return m_TransferToPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_TransferToPolicy, value, "TransferToPolicy")
            End Set
        End Property

        Public Property BillingCashInSourceId As Int32
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingCashInSourceId, value, "BillingCashInSourceId")
            End Set
        End Property

        Public Property AccountingSuspendedCashId As Int32
            Get
                Return m_AccountingSuspendedCashId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AccountingSuspendedCashId, value, "AccountingSuspendedCashId")
            End Set
        End Property

        Public Property AdjustNum As Int32
            Get
                Return m_AdjustNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_AdjustNum, value, "AdjustNum")
            End Set
        End Property

        Public Property BillingAccountCashId As Int32
            Get
                Return m_BillingAccountCashId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingAccountCashId, value, "BillingAccountCashId")
            End Set
        End Property

        Public Property BillingAccountInvoiceId As Int32
            Get
                Return m_BillingAccountInvoiceId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingAccountInvoiceId, value, "BillingAccountInvoiceId")
            End Set
        End Property

        Public Property BillingAccountInvoiceNum As Int32
            Get
                Return m_BillingAccountInvoiceNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingAccountInvoiceNum, value, "BillingAccountInvoiceNum")
            End Set
        End Property

        Public Property BillingReasonId As Int32
            Get
                Return m_BillingReasonId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingReasonId, value, "BillingReasonId")
            End Set
        End Property

        Public Property BillingGroupingReasonId As Int32
            Get
                Return m_BillingGroupingReasonId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingGroupingReasonId, value, "BillingGroupingReasonId")
            End Set
        End Property

        Public Property ExportStatusId As Int32
            Get
                Return m_ExportStatusId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ExportStatusId, value, "ExportStatusId")
            End Set
        End Property

        Public Property PrintProcessId As Int32
            Get
                Return m_PrintProcessId
            End Get
            Set(value As Int32)
                SetFieldValue(m_PrintProcessId, value, "PrintProcessId")
            End Set
        End Property

        Public Property ReceiptPrintProcessId As Int32
            Get
                Return m_ReceiptPrintProcessId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ReceiptPrintProcessId, value, "ReceiptPrintProcessId")
            End Set
        End Property

        Public Property CheckPayeeTypeId As NameAddressSource
            Get
                Return m_CheckPayeeTypeId
            End Get
            Set(value As NameAddressSource)
                SetFieldValue(m_CheckPayeeTypeId, value, "CheckPayeeTypeId")
            End Set
        End Property

        Public Property TransferFromPolicyId As Int32
            Get
                Return m_TransferFromPolicyId
            End Get
            Set(value As Int32)
                SetFieldValue(m_TransferFromPolicyId, value, "TransferFromPolicyId")
            End Set
        End Property


        Public Property TransferFromSuspenseAccountId As Int32
            Get
                Return m_TransferFromSuspenseAccountId
            End Get
            Set(value As Int32)
                SetFieldValue(m_TransferFromSuspenseAccountId, value, "TransferFromSuspenseAccountId")
            End Set
        End Property

        Public Property TransferToPolicyId As Int32
            Get
                Return m_TransferToPolicyId
            End Get
            Set(value As Int32)
                SetFieldValue(m_TransferToPolicyId, value, "TransferToPolicyId")
            End Set
        End Property

        Public Property TransferNum As Int32
            Get
                Return m_TransferNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_TransferNum, value, "TransferNum")
            End Set
        End Property

        ''' <summary>
        ''' False is the default, so a False value is omitted from serialized output and reads back
        ''' as False.
        ''' </summary>
        Public Property BillingAccountPayment As Boolean
            Get
                Return m_BillingAccountPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BillingAccountPayment, value, "BillingAccountPayment")
            End Set
        End Property

        Public Property TaxAmount As Decimal
            Get
                Return m_TaxAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TaxAmount, value, "TaxAmount")
            End Set
        End Property

        Public Property BillingActivityOrder As Int32
            Get
                Return m_BillingActivityOrder
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingActivityOrder, value, "BillingActivityOrder")
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property AccountingBatchId As Int32
            Get
                Return m_AccountingBatchId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AccountingBatchId, value, "AccountingBatchId")
            End Set
        End Property

        Public Property BillingLocationId As Int32
            Get
                Return m_BillingLocationId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingLocationId, value, "BillingLocationId")
            End Set
        End Property

        Public Property TaxVersion As Int32
            Get
                Return m_TaxVersion
            End Get
            Set(value As Int32)
                SetFieldValue(m_TaxVersion, value, "TaxVersion")
            End Set
        End Property

        Public Property BillingGroupingNum As Int32
            Get
                Return m_BillingGroupingNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingGroupingNum, value, "BillingGroupingNum")
            End Set
        End Property

        Public Property AccountingPayQueueId As Int32
            Get
                Return m_AccountingPayQueueId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AccountingPayQueueId, value, "AccountingPayQueueId")
            End Set
        End Property

        ''' <summary>
        ''' Reading this property never returns Nothing. When the field is Nothing, a new
        ''' TokenPayment is created, its change state reset and the instance stored, so later reads
        ''' return that same instance until the setter replaces it.
        ''' </summary>
        Public Property TokenPayment As TokenPayment
            Get
                If m_TokenPayment Is Nothing Then
                    m_TokenPayment = New TokenPayment
                    ' Resetting right after construction keeps the default object from starting
                    ' out marked as changed. The field is assigned directly rather than through
                    ' the setter, so the lazy creation bypasses SetFieldValue.
                    m_TokenPayment.ResetIsChanged()
                End If
                Return m_TokenPayment
            End Get
            Set(value As TokenPayment)
                ' The setters of the three object-valued properties pass a fourth False argument
                ' to SetFieldValue, which the scalar setters do not. Setting Nothing clears the
                ' field, but the next read creates a fresh default instance again.
                SetFieldValue(m_TokenPayment, value, "TokenPayment", False)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy-creation pattern as TokenPayment, for the card token data.
        ''' </summary>
        Public Property CreditCardTokenData As Objects.CreditCard.CreditCardTokenData
            Get
                If m_CreditCardTokenData Is Nothing Then
                    m_CreditCardTokenData = New Objects.CreditCard.CreditCardTokenData
                    m_CreditCardTokenData.ResetIsChanged()
                End If
                Return m_CreditCardTokenData
            End Get
            Set(value As Objects.CreditCard.CreditCardTokenData)
                SetFieldValue(m_CreditCardTokenData, value, "CreditCardTokenData", False)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy-creation pattern. Reading User on an object that had no user data creates an
        ''' empty User, which is not Nothing and is therefore emitted the next time the object is
        ''' serialized.
        ''' </summary>
        Public Property User As User
            Get
                If m_User Is Nothing Then
                    m_User = New User
                    m_User.ResetIsChanged()
                End If
                Return m_User
            End Get
            Set(value As User)
                SetFieldValue(m_User, value, "User", False)
            End Set
        End Property

        Public Property EftAccountId As Int32
            Get
                Return m_EftAccountId
            End Get
            Set(value As Int32)
                SetFieldValue(m_EftAccountId, value, "EftAccountId")
            End Set
        End Property

        Public Property ExternalBatchNumber As String
            Get
                Return m_ExternalBatchNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalBatchNumber, value, "ExternalBatchNumber")
            End Set
        End Property

        ''' <summary>
        ''' ExternalDepositNumber is an Int32 while ExternalBatchNumber is a string, so a deposit
        ''' number of 0 is omitted on serialization and reads back as 0.
        ''' </summary>
        Public Property ExternalDepositNumber As Int32
            Get
                Return m_ExternalDepositNumber
            End Get
            Set(value As Int32)
                SetFieldValue(m_ExternalDepositNumber, value, "ExternalDepositNumber")
            End Set
        End Property

        Public Property ExternalDepositDate As InsDateTime
            Get
                Return m_ExternalDepositDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExternalDepositDate, value, "ExternalDepositDate")
            End Set
        End Property

        Public Property BillingInvoiceDataNum As Int32
            Get
                Return m_BillingInvoiceDataNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingInvoiceDataNum, value, "BillingInvoiceDataNum")
            End Set
        End Property

        Public Property PayTo As String
            Get
                Return m_PayTo
            End Get
            Set(value As String)
                SetFieldValue(m_PayTo, value, "PayTo")
            End Set
        End Property

        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get
            Set(value As String)
                SetFieldValue(m_RoutingNumber, value, "RoutingNumber")
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_AccountNumber, value, "AccountNumber")
            End Set
        End Property

        Public Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy")
            End Set
        End Property

        Public Property MailToTypeId As NameAddressSource
            Get
                Return m_MailToTypeId
            End Get
            Set(value As NameAddressSource)
                SetFieldValue(m_MailToTypeId, value, "MailToTypeId")
            End Set
        End Property

        Public Property PeopleSoftStatusDscr As String
            Get
                Return m_PeopleSoftStatusDscr
            End Get
            Set(value As String)
                SetFieldValue(m_PeopleSoftStatusDscr, value, "PeopleSoftStatusDscr")
            End Set
        End Property

        Public Property CheckStatus As String
            Get
                Return m_CheckStatus
            End Get
            Set(value As String)
                SetFieldValue(m_CheckStatus, value, "CheckStatus")
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                SetFieldValue(m_LoginName, value, "LoginName")
            End Set
        End Property

        Public Property MailToAddress As String
            Get
                Return m_MailToAddress
            End Get
            Set(value As String)
                SetFieldValue(m_MailToAddress, value, "MailToAddress")
            End Set
        End Property

        Public Property MailToName1 As String
            Get
                Return m_MailToName1
            End Get
            Set(value As String)
                SetFieldValue(m_MailToName1, value, "MailToName1")
            End Set
        End Property

        Public Property MailToName2 As String
            Get
                Return m_MailToName2
            End Get
            Set(value As String)
                SetFieldValue(m_MailToName2, value, "MailToName2")
                m_MailToName2 = value
            End Set
        End Property

        ''' <summary>
        ''' Implements IStatusCode.StatusCode, and writes go through SetFieldValue like the other
        ''' properties.
        ''' </summary>
        Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                Return Me.m_StatusCode
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatusCode, value, "StatusCode")
            End Set
        End Property
        ''' <summary>
        ''' Builds the child registry once and caches it in m_Children. It starts from a Children(Of
        ''' Cash) constructed with the base-class Children, then adds TokenPayment,
        ''' CreditCardTokenData and User, each with a name, a getter lambda and a setter lambda
        ''' taking the Cash instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Cash)(MyBase.Children)

                    ' The getter lambdas go through the public properties, so reading a child
                    ' through this list creates its default instance when the field is Nothing.
                    ' The setter lambdas go through the property setters and therefore through
                    ' SetFieldValue.
                    m_Children.Add(Of TokenPayment)("TokenPayment", Function(x) x.TokenPayment, Sub(x, y) x.TokenPayment = y)
                    m_Children.Add(Of Objects.CreditCard.CreditCardTokenData)("CreditCardTokenData", Function(x) x.CreditCardTokenData, Sub(x, y) x.CreditCardTokenData = y)
                    m_Children.Add(Of User)("User", Function(x) x.User, Sub(x, y) x.User = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Blank strings (Nothing, empty or
        ''' whitespace-only) are set to Nothing so that EmitDefaultValue:=False omits them from the
        ''' output. For example, a CheckNum of three spaces becomes Nothing and is left out, and
        ''' OnSerializedMethod then sets it to String.Empty, so the spaces are not restored.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            If String.IsNullOrWhiteSpace(m_TransferFromPolicy) Then m_TransferFromPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_TransferToPolicy) Then m_TransferToPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_PayTo) Then m_PayTo = Nothing
            If String.IsNullOrWhiteSpace(m_RoutingNumber) Then m_RoutingNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_PeopleSoftStatusDscr) Then m_PeopleSoftStatusDscr = Nothing
            If String.IsNullOrWhiteSpace(m_CheckStatus) Then m_CheckStatus = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_MailToAddress) Then m_MailToAddress = Nothing
            If String.IsNullOrWhiteSpace(m_MailToName1) Then m_MailToName1 = Nothing
            If String.IsNullOrWhiteSpace(m_MailToName2) Then m_MailToName2 = Nothing
            ' Empty dates are put into their nothing state, mirroring the string handling above.
            ' These four are the only date fields handled here.
            If m_ExportDate.IsEmpty() Then m_ExportDate.SetToNothing()
            If m_CheckDate.IsEmpty() Then m_CheckDate.SetToNothing()
            If m_PriorLegalDate.IsEmpty() Then m_PriorLegalDate.SetToNothing()
            If m_PriorCancelDate.IsEmpty() Then m_PriorCancelDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and reverses the preparation on the live object, so code that keeps
        ''' using it afterwards sees String.Empty instead of Nothing. This also applies to strings
        ''' that started as Nothing, such as RoutingNumber on a new object, which come out as
        ''' String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_TransferFromPolicy Is Nothing Then m_TransferFromPolicy = String.Empty
            If m_TransferToPolicy Is Nothing Then m_TransferToPolicy = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_PeopleSoftStatusDscr Is Nothing Then m_PeopleSoftStatusDscr = String.Empty
            If m_CheckStatus Is Nothing Then m_CheckStatus = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_MailToAddress Is Nothing Then m_MailToAddress = String.Empty
            If m_MailToName1 Is Nothing Then m_MailToName1 = String.Empty
            If m_MailToName2 Is Nothing Then m_MailToName2 = String.Empty

            ' Dates that OnSerializingMethod put into the nothing state are turned back into empty
            ' dates on this object.
            If m_ExportDate.IsNothing() Then m_ExportDate.SetToEmpty()
            If m_CheckDate.IsNothing() Then m_CheckDate.SetToEmpty()
            If m_PriorLegalDate.IsNothing() Then m_PriorLegalDate.SetToEmpty()
            If m_PriorCancelDate.IsNothing() Then m_PriorCancelDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after reading. Deserialization does not run constructors or field initializers, and
        ''' omitted members keep their defaults, so every string absent from the data is Nothing
        ''' here. This restores String.Empty for the same thirteen strings, and the empty state for
        ''' the same four dates, that OnSerializedMethod handles.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_TransferFromPolicy Is Nothing Then m_TransferFromPolicy = String.Empty
            If m_TransferToPolicy Is Nothing Then m_TransferToPolicy = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_PeopleSoftStatusDscr Is Nothing Then m_PeopleSoftStatusDscr = String.Empty
            If m_CheckStatus Is Nothing Then m_CheckStatus = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_MailToAddress Is Nothing Then m_MailToAddress = String.Empty
            If m_MailToName1 Is Nothing Then m_MailToName1 = String.Empty
            If m_MailToName2 Is Nothing Then m_MailToName2 = String.Empty

            ' A date written in its nothing state by the sender arrives in that state and is
            ' turned into an empty date, so readers of the copy see empty dates just as they did
            ' on the original.
            If m_ExportDate.IsNothing() Then m_ExportDate.SetToEmpty()
            If m_CheckDate.IsNothing() Then m_CheckDate.SetToEmpty()
            If m_PriorLegalDate.IsNothing() Then m_PriorLegalDate.SetToEmpty()
            If m_PriorCancelDate.IsNothing() Then m_PriorCancelDate.SetToEmpty()
        End Sub

    End Class
End Namespace
