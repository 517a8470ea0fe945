' Holds one row of the BillingInstallmentDetail table for data-contract transport. Each field is
' mapped to a column by DataField and to a contract member by DataMember, and each property reads
' its field directly while its setter passes through the inherited SetFieldValue. Unlike the two
' billing classes beside it, it declares no serialization callbacks and has no string or
' InsDateTime fields to normalize. Values are written as they are, and EmitDefaultValue:=False
' drops zeros and False flags.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing
    ''' <summary>
    ''' The DataTable column list has four entries (policy_id, renewal_ver, billinginstallment_num
    ''' and num), matching the first four fields below. All four are Integer, so an unset one is 0
    ''' and is left out of the contract.
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingInstallmentDetail", "", New String() {"policy_id", "renewal_ver", "billinginstallment_num", "num"})>
    Public Class InstallmentDetail
        Inherits InsTableObject
        Implements IStatusCode

#Region " Class Level Variables "

        ''' <summary>
        ''' Protected, unlike its neighbours, so a derived class can assign it directly without
        ''' going through SetFieldValue.
        ''' </summary>
        <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("renewal_ver")> <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Private m_RenewalVer As Integer
        <DataField("billinginstallment_num")> <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)> Private m_BillingInstallmentNum As Integer
        <DataField("num")> <DataMember(Name:="Num", EmitDefaultValue:=False)> Private m_Num As Integer

        <DataField("addedwith_policyimage_num")> <DataMember(Name:="AddedWithPolicyImageNum", EmitDefaultValue:=False)> Private m_AddedWithPolicyImageNum As Integer
        <DataField("billingchargescreditstype_id")> <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Private m_BillingChargesCreditsTypeId As Integer
        ''' <summary>
        ''' Amount and AmountSpread are separate Decimal columns. A value of 0D is omitted when
        ''' serialized and reads back as 0D, so a receiver sees zero and missing the same way.
        ''' </summary>
        <DataField("amount")> <DataMember(Name:="Amount", EmitDefaultValue:=False)> Private m_Amount As Decimal
        <DataField("amountspread")> <DataMember(Name:="AmountSpread", EmitDefaultValue:=False)> Private m_AmountSpread As Decimal
        ''' <summary>
        ''' The four flags below also use EmitDefaultValue:=False. A False flag is not written, and
        ''' the reader gets False because that is the Boolean default, so flags round-trip
        ''' unchanged.
        ''' </summary>
        <DataField("perinstall")> <DataMember(Name:="PerInstall", EmitDefaultValue:=False)> Private m_PerInstall As Boolean
        <DataField("initinstall")> <DataMember(Name:="InitInstall", EmitDefaultValue:=False)> Private m_InitInstall As Boolean
        <DataField("staticfee")> <DataMember(Name:="StaticFee", EmitDefaultValue:=False)> Private m_StaticFee As Boolean
        <DataField("flatfee")> <DataMember(Name:="FlatFee", EmitDefaultValue:=False)> Private m_FlatFee As Boolean
        ''' <summary>
        ''' Contract-only, with no DataField, so no column mapping is declared for it here. It is
        ''' read and written through StatusCode, which implements IStatusCode.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Private m_StatusCode As Integer
        <DataField("billingchargecredit_num")> <DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)> Private m_BillingChargeCreditNum As Integer
        ''' <summary>
        ''' Kept as its own column next to m_AmountSpread. Nothing in this class copies one value
        ''' into the other, so callers set each separately.
        ''' </summary>
        <DataField("prior_amount_spread")> <DataMember(Name:="PriorAmountSpread", EmitDefaultValue:=False)> Private m_PriorAmountSpread As Decimal
        ''' <summary>
        ''' For this field and the next, the DataMember names drop the is_ prefix that the column
        ''' names carry, so the contract name and the column name differ.
        ''' </summary>
        <DataField("is_premium_audit_installment")> <DataMember(Name:="PremiumAuditInstallment", EmitDefaultValue:=False)> Private m_PremiumAuditInstallment As Boolean
        <DataField("is_variable_installment_fee")> <DataMember(Name:="VariableInstallmentFee", EmitDefaultValue:=False)> Private m_VariableInstallmentFee As Boolean
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' All properties here share one shape: the getter returns the backing field, and the
        ''' setter passes the field, the new value and NameOf the property to SetFieldValue instead
        ''' of assigning. Every change therefore goes through InsTableObject.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                SetFieldValue(m_RenewalVer, value, NameOf(RenewalVer), True)
            End Set
        End Property

        Public Property BillingInstallmentNum As Integer
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingInstallmentNum, value, NameOf(BillingInstallmentNum), True)
            End Set
        End Property

        Public Property Num As Integer
            Get
                Return m_Num
            End Get
            Set(value As Integer)
                SetFieldValue(m_Num, value, NameOf(Num), True)
            End Set
        End Property

        Public Property AddedWithPolicyImageNum As Integer
            Get
                Return m_AddedWithPolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_AddedWithPolicyImageNum, value, NameOf(AddedWithPolicyImageNum), True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, value, NameOf(BillingChargesCreditsTypeId), True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, NameOf(Amount), True)
            End Set
        End Property

        Public Property AmountSpread As Decimal
            Get
                Return m_AmountSpread
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AmountSpread, value, NameOf(AmountSpread), True)
            End Set
        End Property

        Public Property PerInstall As Boolean
            Get
                Return m_PerInstall
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PerInstall, value, NameOf(PerInstall), True)
            End Set
        End Property

        Public Property InitInstall As Boolean
            Get
                Return m_InitInstall
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InitInstall, value, NameOf(InitInstall), True)
            End Set
        End Property

        Public Property StaticFee As Boolean
            Get
                Return m_StaticFee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_StaticFee, value, NameOf(StaticFee), True)
            End Set
        End Property

        Public Property FlatFee As Boolean
            Get
                Return m_FlatFee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FlatFee, value, NameOf(FlatFee), True)
            End Set
        End Property

        ''' <summary>
        ''' Because this property implements IStatusCode.StatusCode, code that holds the object only
        ''' as IStatusCode still reads and writes m_StatusCode through it.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatusCode, value, NameOf(StatusCode), True)
            End Set
        End Property

        Public Property BillingChargeCreditNum As Integer
            Get
                Return m_BillingChargeCreditNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingChargeCreditNum, value, NameOf(BillingChargeCreditNum), True)
            End Set
        End Property

        Public Property PriorAmountSpread As Decimal
            Get
                Return m_PriorAmountSpread
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PriorAmountSpread, value, NameOf(PriorAmountSpread), True)
            End Set
        End Property

        Public Property PremiumAuditInstallment As Boolean
            Get
                Return m_PremiumAuditInstallment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PremiumAuditInstallment, value, NameOf(PremiumAuditInstallment), True)
            End Set
        End Property

        Public Property VariableInstallmentFee As Boolean
            Get
                Return m_VariableInstallmentFee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_VariableInstallmentFee, value, NameOf(VariableInstallmentFee), True)
            End Set
        End Property

#End Region

    End Class
End Namespace
