' Represents one billing charge or credit for a policy, as a data contract object mapped to the
' BillingChargeCredit table. The DataTable attribute names that table and the policy_id and
' billingchargecredit_num columns. Each field except m_StatusCode carries a DataField column name
' beside its DataMember wire name. Each getter returns its field, and each setter except
' PolicyNumber passes the field, the value and the property's name to the inherited SetFieldValue.
' Three serialization callbacks work only on ExportDate and DueDate: they switch empty dates to
' the InsDateTime Nothing state while writing, and back to empty after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Billing
    ''' <summary>
    ''' The last two arguments name policy_id and billingchargecredit_num, which are the same
    ''' columns declared on m_PolicyId and m_BillingChargeCreditNum. Renaming either column means
    ''' changing both places.
    ''' </summary>
    <Serializable(), _
    Attributes.DataTable("Connection_Company", "BillingChargeCredit", "", "policy_id", "billingchargecredit_num"), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ChargeCredit
        Inherits InsTableObject
        Implements Interfaces.IStatusCode

#Region "Fields"

        ''' <summary>
        ''' UnappliedAmount and Amount are separate Decimal columns. With EmitDefaultValue:=False a
        ''' value of 0 is not written, so after a round trip a 0 and an omitted member both read as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="UnappliedAmount", EmitDefaultValue:=False)>
        <Attributes.DataField("unapplied_amount")>
        Protected m_UnappliedAmount As Decimal
        ''' <summary>
        ''' Int32 is the same type as Integer. Each Int32 field in this class is left out of the
        ''' serialized output when its value is 0.
        ''' </summary>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        <Attributes.DataField("renewal_ver")>
        Protected m_RenewalVer As Int32
        <DataMember(Name:="ExportStatusId", EmitDefaultValue:=False)>
        <Attributes.DataField("exportstatus_id")>
        Protected m_ExportStatusId As Int32
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        <Attributes.DataField("users_id")>
        Protected m_UsersId As Int32
        ''' <summary>
        ''' ExportDate and DueDate are the only InsDateTime fields here and the only fields the
        ''' serialization callbacks touch. Every other field relies on EmitDefaultValue alone.
        ''' </summary>
        <DataMember(Name:="ExportDate", EmitDefaultValue:=False)>
        <Attributes.DataField("export_date")>
        Protected m_ExportDate As InsDateTime
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        <Attributes.DataField("due_date")>
        Protected m_DueDate As InsDateTime
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        <Attributes.DataField("amount")>
        Protected m_Amount As Decimal
        <DataMember(Name:="AdjustNum", EmitDefaultValue:=False)>
        <Attributes.DataField("adjust_num")>
        Protected m_AdjustNum As Int32
        ''' <summary>
        ''' billingchargecredit_num is also named in the class's DataTable attribute, together with
        ''' policy_id.
        ''' </summary>
        <DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
        <Attributes.DataField("billingchargecredit_num")>
        Protected m_BillingChargeCreditNum As Int32
        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
        <Attributes.DataField("billingchargescreditstype_id")>
        Protected m_BillingChargesCreditsTypeId As Int32
        <DataMember(Name:="BillingReasonId", EmitDefaultValue:=False)>
        <Attributes.DataField("billingreason_id")>
        Protected m_BillingReasonId As Int32
        ''' <summary>
        ''' policy_id is the other column named in the DataTable attribute. PolicyNumber further
        ''' down is a separate text field, and this class never derives it from this id.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        <Attributes.DataField("policy_id")>
        Protected m_PolicyId As Int32
        ''' <summary>
        ''' PolicyImageNum and AddedWithPolicyImageNum map to two different columns, policyimage_num
        ''' and addedwith_policyimage_num. Each has its own setter, and setting one does not touch
        ''' the other.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        <Attributes.DataField("policyimage_num")>
        Protected m_PolicyImageNum As Int32
        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        <Attributes.DataField("printprocess_id")>
        Protected m_PrintProcessId As Int32
        ''' <summary>
        ''' Stored as a plain Int32. This class never assigns or renumbers it, so any ordering value
        ''' comes from whoever sets the property or from loaded data.
        ''' </summary>
        <DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)>
        <Attributes.DataField("billingactivityorder")>
        Protected m_BillingActivityOrder As Int32
        <DataMember(Name:="BillingAccountInvoiceId", EmitDefaultValue:=False)>
        <Attributes.DataField("billingaccountinvoice_id")>
        Protected m_BillingAccountInvoiceId As Int32
        <DataMember(Name:="BillingAccountInvoiceNum", EmitDefaultValue:=False)>
        <Attributes.DataField("billingaccountinvoice_num")>
        Protected m_BillingAccountInvoiceNum As Int32
        <DataMember(Name:="AddedWithPolicyImageNum", EmitDefaultValue:=False)>
        <Attributes.DataField("addedwith_policyimage_num")>
        Protected m_AddedWithPolicyImageNum As Int32
        ''' <summary>
        ''' This field is Private rather than Protected, like m_StatusCode, m_SpreadNum and
        ''' m_PremiumAuditInstallment. Derived classes must therefore go through the
        ''' BillingGroupingReasonId property to change it.
        ''' </summary>
        <DataMember(Name:="BillingGroupingReasonId", EmitDefaultValue:=False)>
        <Attributes.DataField("billinggroupingreason_id")>
        Private m_BillingGroupingReasonId As Int32
        ''' <summary>
        ''' BillingGroupingNum is Protected, while m_BillingGroupingReasonId above is Private. A
        ''' derived class can write this field directly but not the reason id.
        ''' </summary>
        <DataMember(Name:="BillingGroupingNum", EmitDefaultValue:=False)>
        <Attributes.DataField("billinggrouping_num")>
        Protected m_BillingGroupingNum As Int32
        ''' <summary>
        ''' A stored flag that no code in this class sets, so its value comes from the caller or
        ''' from loaded data. False is not written.
        ''' </summary>
        <DataMember(Name:="ManualServiceCharge", EmitDefaultValue:=False)>
        <Attributes.DataField("manual_service_charge")>
        Protected m_ManualServiceCharge As Boolean
        ''' <summary>
        ''' The wire name repeats the field's spelling, while the column is
        ''' exported_to_payrolldeduction_file. The DataMember Name string decides the serialized
        ''' name, so respelling the field or property in code does not change the wire format unless
        ''' the Name string is edited too.
        ''' </summary>
        <DataMember(Name:="ExportedToPayrolldDeductionFile", EmitDefaultValue:=False)>
        <Attributes.DataField("exported_to_payrolldeduction_file")>
        Protected m_ExportedToPayrolldDeductionFile As Boolean
        ''' <summary>
        ''' This field has no DataField attribute, so it is part of the serialized contract but has
        ''' no column mapping. It backs the StatusCode property, which implements IStatusCode.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Private m_StatusCode As Int32
        ''' <summary>
        ''' Spread, PerInstall, InitInstall, StaticFee and FlatFee are independent Boolean columns.
        ''' This class enforces no rule between them, and a False value is not written.
        ''' </summary>
        <DataMember(Name:="Spread", EmitDefaultValue:=False)>
        <Attributes.DataField("spread")>
        Protected m_Spread As Boolean
        ''' <summary>
        ''' Private, so a derived class reaches it only through the SpreadNum property.
        ''' </summary>
        <DataMember(Name:="SpreadNum", EmitDefaultValue:=False)>
        <Attributes.DataField("spread_num")>
        Private m_SpreadNum As Int32
        <DataMember(Name:="PerInstall", EmitDefaultValue:=False)>
        <Attributes.DataField("perinstall")>
        Protected m_PerInstall As Boolean
        <DataMember(Name:="InitInstall", EmitDefaultValue:=False)>
        <Attributes.DataField("initinstall")>
        Protected m_InitInstall As Boolean
        <DataMember(Name:="StaticFee", EmitDefaultValue:=False)>
        <Attributes.DataField("staticfee")>
        Protected m_StaticFee As Boolean
        <DataMember(Name:="FlatFee", EmitDefaultValue:=False)>
        <Attributes.DataField("flatfee")>
        Protected m_FlatFee As Boolean
        ''' <summary>
        ''' Serialized as PremiumAuditInstallment but stored in is_premium_audit_installment.
        ''' Because the two names differ, a search for one will not find the other.
        ''' </summary>
        <DataMember(Name:="PremiumAuditInstallment", EmitDefaultValue:=False)>
        <Attributes.DataField("is_premium_audit_installment")>
        Private m_PremiumAuditInstallment As Boolean
        ''' <summary>
        ''' Passes True as a second DataField argument, as m_PolicyNumber does. No other field in
        ''' this class passes it.
        ''' </summary>
        <DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)>
        <Attributes.DataField("billinginvoicedata_num", True)>
        Protected m_BillingInvoiceDataNum As Int32
        ''' <summary>
        ''' Serialized as VariableInstallmentFee but stored in is_variable_installment_fee,
        ''' following the same is_ column pattern as PremiumAuditInstallment.
        ''' </summary>
        <DataMember(Name:="VariableInstallmentFee", EmitDefaultValue:=False)>
        <Attributes.DataField("is_variable_installment_fee")>
        Protected m_VariableInstallmentFee As Boolean

        ''' <summary>
        ''' Need to add policy_id with policy_number
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        <Attributes.DataField("current_policy", True)>
        Protected m_PolicyNumber As String
#End Region

#Region "Constructor"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Field that represents billingchargecredit.unapplied_amount
        ''' </summary>
        ''' <value>The billingchargecredit.unapplied_amount value</value>
        ''' <returns>The billingchargecredit.unapplied_amount value</returns>
        Public Property UnappliedAmount() As Decimal
            Get
                Return m_UnappliedAmount
            End Get
            Set(ByVal Value As Decimal)
                ' The third argument is the property's name as a plain string, which the compiler
                ' does not check. When renaming the property, keep this string equal to the new
                ' name.
                SetFieldValue(m_UnappliedAmount, Value, "UnappliedAmount")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.renewal_ver
        ''' </summary>
        ''' <value>The billingchargecredit.renewal_ver value</value>
        ''' <returns>The billingchargecredit.renewal_ver value</returns>
        Public Property RenewalVer() As Int32
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_RenewalVer, Value, "RenewalVer")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.exportstatus_id
        ''' </summary>
        ''' <value>The billingchargecredit.exportstatus_id value</value>
        ''' <returns>The billingchargecredit.exportstatus_id value</returns>
        Public Property ExportStatusId() As Int32
            Get
                Return m_ExportStatusId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ExportStatusId, Value, "ExportStatusId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.users_id
        ''' </summary>
        ''' <value>The billingchargecredit.users_id value</value>
        ''' <returns>The billingchargecredit.users_id value</returns>
        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_UsersId, Value, "UsersId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.export_date
        ''' </summary>
        ''' <value>The billingchargecredit.export_date value</value>
        ''' <returns>The billingchargecredit.export_date value</returns>
        Public Property ExportDate() As InsDateTime
            Get
                Return m_ExportDate
            End Get
            Set(ByVal Value As InsDateTime)
                ' The serialization callbacks, not this setter, convert ExportDate between its
                ' empty and Nothing states.
                SetFieldValue(m_ExportDate, Value, "ExportDate")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.due_date
        ''' </summary>
        ''' <value>The billingchargecredit.due_date value</value>
        ''' <returns>The billingchargecredit.due_date value</returns>
        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DueDate, Value, "DueDate")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.amount
        ''' </summary>
        ''' <value>The billingchargecredit.amount value</value>
        ''' <returns>The billingchargecredit.amount value</returns>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                ' Only m_Amount changes here; UnappliedAmount is set on its own and is not
                ' recalculated from Amount.
                SetFieldValue(m_Amount, Value, "Amount")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.adjust_num
        ''' </summary>
        ''' <value>The billingchargecredit.adjust_num value</value>
        ''' <returns>The billingchargecredit.adjust_num value</returns>
        Public Property AdjustNum() As Int32
            Get
                Return m_AdjustNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AdjustNum, Value, "AdjustNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingchargecredit_num
        ''' </summary>
        ''' <value>The billingchargecredit.billingchargecredit_num value</value>
        ''' <returns>The billingchargecredit.billingchargecredit_num value</returns>
        Public Property BillingChargeCreditNum() As Int32
            Get
                Return m_BillingChargeCreditNum
            End Get
            Set(ByVal Value As Int32)
                ' This value belongs to a column named in the class's DataTable attribute, so it
                ' is tied to how the class is mapped to its table, not just to a stored number.
                SetFieldValue(m_BillingChargeCreditNum, Value, "BillingChargeCreditNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingchargescreditstype_id
        ''' </summary>
        ''' <value>The billingchargecredit.billingchargescreditstype_id value</value>
        ''' <returns>The billingchargecredit.billingchargescreditstype_id value</returns>
        Public Property BillingChargesCreditsTypeId() As Int32
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingChargesCreditsTypeId, Value, "BillingChargesCreditsTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingreason_id
        ''' </summary>
        ''' <value>The billingchargecredit.billingreason_id value</value>
        ''' <returns>The billingchargecredit.billingreason_id value</returns>
        Public Property BillingReasonId() As Int32
            Get
                Return m_BillingReasonId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingReasonId, Value, "BillingReasonId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.policy_id
        ''' </summary>
        ''' <value>The billingchargecredit.policy_id value</value>
        ''' <returns>The billingchargecredit.policy_id value</returns>
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Int32)
                ' policy_id is the other column named in the DataTable attribute. Setting it does
                ' not change PolicyNumber.
                SetFieldValue(m_PolicyId, Value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.policyimage_num
        ''' </summary>
        ''' <value>The billingchargecredit.policyimage_num value</value>
        ''' <returns>The billingchargecredit.policyimage_num value</returns>
        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.printprocess_id
        ''' </summary>
        ''' <value>The billingchargecredit.printprocess_id value</value>
        ''' <returns>The billingchargecredit.printprocess_id value</returns>
        Public Property PrintProcessId() As Int32
            Get
                Return m_PrintProcessId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_PrintProcessId, Value, "PrintProcessId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingactivityorder
        ''' </summary>
        ''' <value>The billingchargecredit.billingactivityorder value</value>
        ''' <returns>The billingchargecredit.billingactivityorder value</returns>
        Public Property BillingActivityOrder() As Int32
            Get
                Return m_BillingActivityOrder
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingActivityOrder, Value, "BillingActivityOrder")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingaccountinvoice_id
        ''' </summary>
        ''' <value>The billingchargecredit.billingaccountinvoice_id value</value>
        ''' <returns>The billingchargecredit.billingaccountinvoice_id value</returns>
        Public Property BillingAccountInvoiceId() As Int32
            Get
                Return m_BillingAccountInvoiceId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingAccountInvoiceId, Value, "BillingAccountInvoiceId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billingaccountinvoice_num
        ''' </summary>
        ''' <value>The billingchargecredit.billingaccountinvoice_num value</value>
        ''' <returns>The billingchargecredit.billingaccountinvoice_num value</returns>
        Public Property BillingAccountInvoiceNum() As Int32
            Get
                Return m_BillingAccountInvoiceNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingAccountInvoiceNum, Value, "BillingAccountInvoiceNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.addedwith_policyimage_num
        ''' </summary>
        ''' <value>The billingchargecredit.addedwith_policyimage_num value</value>
        ''' <returns>The billingchargecredit.addedwith_policyimage_num value</returns>
        Public Property AddedWithPolicyImageNum() As Int32
            Get
                Return m_AddedWithPolicyImageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AddedWithPolicyImageNum, Value, "AddedWithPolicyImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billinggroupingreason_id
        ''' </summary>
        ''' <value>The billingchargecredit.billinggroupingreason_id value</value>
        ''' <returns>The billingchargecredit.billinggroupingreason_id value</returns>
        Public Property BillingGroupingReasonId() As Int32
            Get
                Return m_BillingGroupingReasonId
            End Get
            Set(ByVal Value As Int32)
                ' A derived class can change m_BillingGroupingReasonId only through this property,
                ' because the field is Private.
                SetFieldValue(m_BillingGroupingReasonId, Value, "BillingGroupingReasonId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billinggrouping_num
        ''' </summary>
        ''' <value>The billingchargecredit.billinggrouping_num value</value>
        ''' <returns>The billingchargecredit.billinggrouping_num value</returns>
        Public Property BillingGroupingNum() As Int32
            Get
                Return m_BillingGroupingNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingGroupingNum, Value, "BillingGroupingNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.manual_service_charge
        ''' </summary>
        ''' <value>The billingchargecredit.manual_service_charge value</value>
        ''' <returns>The billingchargecredit.manual_service_charge value</returns>
        Public Property ManualServiceCharge() As Boolean
            Get
                Return m_ManualServiceCharge
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ManualServiceCharge, Value, "ManualServiceCharge")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.exported_to_payrolldeduction_file
        ''' </summary>
        ''' <value>The billingchargecredit.exported_to_payrolldeduction_file value</value>
        ''' <returns>The billingchargecredit.exported_to_payrolldeduction_file value</returns>
        Public Property ExportedToPayrolldDeductionFile() As Boolean
            Get
                Return m_ExportedToPayrolldDeductionFile
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ExportedToPayrolldDeductionFile, Value, "ExportedToPayrolldDeductionFile")
            End Set
        End Property

        ''' <summary>
        ''' The current applicable status code for the charge/credit
        ''' </summary>
        Public Property StatusCode() As Int32 Implements Interfaces.IStatusCode.StatusCode
            Get
                ' StatusCode implements IStatusCode.StatusCode. Code holding the object as
                ' IStatusCode reads and writes the same m_StatusCode field through this property.
                Return m_StatusCode
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_StatusCode, Value, "StatusCode")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.spread
        ''' </summary>
        ''' <value>The billingchargecredit.spread value</value>
        ''' <returns>The billingchargecredit.spread value</returns>
        Public Property Spread() As Boolean
            Get
                Return m_Spread
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Spread, Value, "Spread")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.spread_num
        ''' </summary>
        ''' <value>The billingchargecredit.spread_num value</value>
        ''' <returns>The billingchargecredit.spread_num value</returns>
        Public Property SpreadNum() As Int32
            Get
                Return m_SpreadNum
            End Get
            Set(ByVal Value As Int32)
                ' Because m_SpreadNum is Private, this setter is the only route for a derived
                ' class to change it.
                SetFieldValue(m_SpreadNum, Value, "SpreadNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.perinstall
        ''' </summary>
        ''' <value>The billingchargecredit.perinstall value</value>
        ''' <returns>The billingchargecredit.perinstall value</returns>
        Public Property PerInstall() As Boolean
            Get
                Return m_PerInstall
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_PerInstall, Value, "PerInstall")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.initinstall
        ''' </summary>
        ''' <value>The billingchargecredit.initinstall value</value>
        ''' <returns>The billingchargecredit.initinstall value</returns>
        Public Property InitInstall() As Boolean
            Get
                Return m_InitInstall
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_InitInstall, Value, "InitInstall")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.staticfee
        ''' </summary>
        ''' <value>The billingchargecredit.staticfee value</value>
        ''' <returns>The billingchargecredit.staticfee value</returns>
        Public Property StaticFee() As Boolean
            Get
                Return m_StaticFee
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_StaticFee, Value, "StaticFee")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.flatfee
        ''' </summary>
        ''' <value>The billingchargecredit.flatfee value</value>
        ''' <returns>The billingchargecredit.flatfee value</returns>
        Public Property FlatFee() As Boolean
            Get
                Return m_FlatFee
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_FlatFee, Value, "FlatFee")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.is_premium_audit_installment
        ''' </summary>
        ''' <value>The is_premium_audit_installment value</value>
        ''' <returns>The is_premium_audit_installment value</returns>
        Public Property PremiumAuditInstallment() As Boolean
            Get
                Return m_PremiumAuditInstallment
            End Get
            Set(ByVal Value As Boolean)
                ' Because m_PremiumAuditInstallment is Private, this setter is the only route for
                ' a derived class to change it.
                SetFieldValue(m_PremiumAuditInstallment, Value, "PremiumAuditInstallment")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingchargecredit.billinginvoicedata_num
        ''' </summary>
        ''' <value>The billingchargecredit.billinginvoicedata_num value</value>
        ''' <returns>The billingchargecredit.billinginvoicedata_num value</returns>
        Public Property BillingInvoiceDataNum() As Int32
            Get
                Return m_BillingInvoiceDataNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingInvoiceDataNum, Value, "BillingInvoiceDataNum")
            End Set
        End Property

        ''' <summary>
        ''' billingchargecredit.is_variable_installment_fee
        ''' </summary>
        Public Property VariableInstallmentFee() As Boolean
            Get
                Return m_VariableInstallmentFee
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_VariableInstallmentFee, Value, "VariableInstallmentFee")
            End Set
        End Property

        ''' <summary>
        ''' Need to add policy_id with policy_number
        ''' </summary>
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                ' Unlike every other setter in this class, this one assigns the field directly and
                ' does not call SetFieldValue. Whatever SetFieldValue does for the other
                ' properties is therefore not done for PolicyNumber.
                m_PolicyNumber = value
            End Set
        End Property

#End Region

#Region "Methods"

        'This section is required to get XML Serialization to work for null
        'value types with our custom InsDateTime type
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before the write. An empty export or due date is switched to the
            ' InsDateTime Nothing state, so it is serialized in that state.
            If m_ExportDate.IsEmpty Then m_ExportDate.SetToNothing()
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        ' At the end of serialization set the serialized variable back to empty
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the write and puts the empty state back. Without it, serializing would
            ' leave the live object's dates in the Nothing state.
            If m_ExportDate.IsNothing Then m_ExportDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        ' At the end of deserialisation set the variable back to empty
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After a read, a date in the Nothing state is set to empty, including a date the
            ' input left out. ExportDate and DueDate then read the same way after deserializing as
            ' they do after OnSerializedMethod.
            If m_ExportDate.IsNothing Then m_ExportDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
