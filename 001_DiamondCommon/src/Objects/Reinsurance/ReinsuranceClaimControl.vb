' Holds two serializable records of reinsurance claim figures. ReinsuranceClaimControl ties a
' policy and claim to a treaty, a treaty layer and a participant, and carries paid, reserve,
' retention, recoverable, incurred and ceded amounts plus four notice flags.
' ReinsuranceClaimFinancialInfo is a smaller record keyed by claimant and feature numbers,
' carrying paid, reserve and recovery amounts. Each field has a snake-case DataField name and a
' Pascal-case DataMember name, and every property setter goes through the inherited SetFieldValue.
' Only ReinsuranceClaimControl's serialization callbacks do any work: they convert two string
' fields between blank and Nothing around each serialization pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance

#Region " ReinsuranceClaimControl Object "

    ''' <summary>
    ''' Provides production ready properties and methods to manage 
    ''' a ReinsuranceClaimControl object.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "EOPReinsuranceClaimControl", "", "policy_id", "claimcontrol_id", "reinsurancetreaty_id", "reinsurancetreatylayer_num", "asl_id", "majorperil_id", "reinsuranceparticipantinfo_num")> _
    Public Class ReinsuranceClaimControl
        Inherits InsTableObject
#Region " Member Variables "
        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue to False, so default values are
        ''' left out of the serialized form. An Integer of 0, a Decimal of 0, a Boolean of False and
        ''' a String of Nothing are all omitted. For example, ClaimControlId = 0 writes no
        ''' ClaimControlId member at all. A reader then leaves the field at its default, so the
        ''' value still comes back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The participant number is one of the seven column names listed in the class's DataTable
        ''' attribute. Policy, claim control, treaty and treaty layer fields are also in that list.
        ''' </summary>
        <DataField("reinsuranceparticipantinfo_num")> _
        <DataMember(Name:="ReinsuranceParticipantInfoNum", EmitDefaultValue:=False)> _
        Protected m_ReinsuranceParticipantInfoNum As Integer


        ''' <summary>
        ''' The DataField name (tiv_amount) and the DataMember name (TIV) are independent strings.
        ''' Renaming one leaves the other unchanged.
        ''' </summary>
        <DataField("tiv_amount")> _
        <DataMember(Name:="TIV", EmitDefaultValue:=False)> _
        Protected m_TIV As Decimal

        ''' <summary>
        ''' The treaty id and the layer number below each appear in the DataTable attribute's column
        ''' list, alongside the policy and claim control ids.
        ''' </summary>
        <DataField("reinsurancetreaty_id")> _
        <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
        Protected m_ReinsuranceTreatyId As Integer


        <DataField("reinsurancetreatylayer_num")> _
        <DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)> _
        Protected m_ReinsuranceTreatyLayerNum As Integer

        ''' <summary>
        ''' This is one of only two strings the serialization callbacks rewrite. A blank or
        ''' whitespace value is sent as Nothing, so it is omitted from the output.
        ''' </summary>
        <DataField("reinsurer_claim_number")> _
        <DataMember(Name:="ReinsurerClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ReinsurerClaimNumber As String


        ''' <summary>
        ''' Because EmitDefaultValue is False, a PolicyId of 0 is omitted when serialized rather
        ''' than written as 0.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' This is the second string the callbacks normalize, in the same way as
        ''' ReinsurerClaimNumber.
        ''' </summary>
        <DataField("policy_number")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' The callbacks do not touch ClaimNumber. An empty string is still emitted, because only
        ''' Nothing counts as the default. A Nothing value stays Nothing after deserializing.
        ''' </summary>
        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String


        ''' <summary>
        ''' The paid and reserve members from here through SubroReserve use the same DataMember
        ''' names as ReinsuranceClaimFinancialInfo below. Their DataField names differ, for example
        ''' loss_paid here against indemnity_paid there.
        ''' </summary>
        <DataField("loss_paid")> _
        <DataMember(Name:="LossPaid", EmitDefaultValue:=False)> _
        Protected m_LossPaid As Decimal

        <DataField("lae_paid")> _
        <DataMember(Name:="LAEPaid", EmitDefaultValue:=False)> _
        Protected m_LAEPaid As Decimal

        <DataField("expense_paid")> _
        <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)> _
        Protected m_ExpensePaid As Decimal

        <DataField("subro_paid")> _
        <DataMember(Name:="SubroPaid", EmitDefaultValue:=False)> _
        Protected m_SubroPaid As Decimal

        <DataField("salvage_paid")> _
        <DataMember(Name:="SalvagePaid", EmitDefaultValue:=False)> _
        Protected m_SalvagePaid As Decimal

        <DataField("loss_reserve")> _
        <DataMember(Name:="LossReserve", EmitDefaultValue:=False)> _
        Protected m_LossReserve As Decimal

        <DataField("lae_reserve")> _
        <DataMember(Name:="LAEReserve", EmitDefaultValue:=False)> _
        Protected m_LAEReserve As Decimal

        <DataField("expense_reserve")> _
        <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_ExpenseReserve As Decimal

        <DataField("subro_reserve")> _
        <DataMember(Name:="SubroReserve", EmitDefaultValue:=False)> _
        Protected m_SubroReserve As Decimal


        ''' <summary>
        ''' The retention fields hold a retention amount and the part of it already paid. Nothing in
        ''' this class derives one from the other.
        ''' </summary>
        <DataField("retention_amt")> _
        <DataMember(Name:="RetentionAmount", EmitDefaultValue:=False)> _
        Protected m_RetentionAmount As Decimal

        <DataField("retention_amt_paid")> _
        <DataMember(Name:="RetentionAmountPaid", EmitDefaultValue:=False)> _
        Protected m_RetentionAmountPaid As Decimal


        ''' <summary>
        ''' RecoverableAmount and its three split fields (losses, expenses, LAE expense) are stored
        ''' separately. No code here keeps the total equal to the sum of the parts.
        ''' </summary>
        <DataField("recoverable_amt")> _
        <DataMember(Name:="RecoverableAmount", EmitDefaultValue:=False)> _
        Protected m_RecoverableAmount As Decimal

        <DataField("recoverable_amt_loss")> _
        <DataMember(Name:="RecoverableAmountLosses", EmitDefaultValue:=False)> _
        Protected m_RecoverableAmountLosses As Decimal

        <DataField("recoverable_amt_expense")> _
        <DataMember(Name:="RecoverableAmountExpenses", EmitDefaultValue:=False)> _
        Protected m_RecoverableAmountExpenses As Decimal

        <DataField("recoverable_amt_lae_expense")> _
        <DataMember(Name:="RecoverableAmountLAEExpense", EmitDefaultValue:=False)> _
        Protected m_RecoverableAmountLAEExpense As Decimal

        <DataField("recoverable_amt_paid")> _
        <DataMember(Name:="RecoverableAmountPaid", EmitDefaultValue:=False)> _
        Protected m_RecoverableAmountPaid As Decimal

        ''' <summary>
        ''' PriorTotalPaidAmount and the incurred and excess amounts below are plain stored values.
        ''' No member of this class computes them from the paid or reserve fields.
        ''' </summary>
        <DataField("prior_total_paid_amt")> _
        <DataMember(Name:="PriorTotalPaidAmount", EmitDefaultValue:=False)> _
        Protected m_PriorTotalPaidAmount As Decimal

        <DataField("total_incurred_amt")> _
        <DataMember(Name:="TotalIncurredAmount", EmitDefaultValue:=False)> _
        Protected m_TotalIncurredAmount As Decimal

        <DataField("total_incurred_amt_paid")> _
        <DataMember(Name:="TotalIncurredAmountPaid", EmitDefaultValue:=False)> _
        Protected m_TotalIncurredAmountPaid As Decimal

        <DataField("first_excess_incurred_amt")> _
        <DataMember(Name:="FirstExcessIncurredAmount", EmitDefaultValue:=False)> _
        Protected m_FirstExcessIncurredAmount As Decimal

        <DataField("second_excess_incurred_amt")> _
        <DataMember(Name:="SecondExcessIncurredAmount", EmitDefaultValue:=False)> _
        Protected m_SecondExcessIncurredAmount As Decimal

        ''' <summary>
        ''' PaymentRequestAmount and the IsPaymentRequest flag are set independently. Neither setter
        ''' checks or updates the other.
        ''' </summary>
        <DataField("payment_request_amt")> _
        <DataMember(Name:="PaymentRequestAmount", EmitDefaultValue:=False)> _
        Protected m_PaymentRequestAmount As Decimal


        ''' <summary>
        ''' The four notice flags are separate Booleans, and nothing here makes them mutually
        ''' exclusive. A False flag is omitted when serialized and reads back as False.
        ''' </summary>
        <DataField("is_first_notice")> _
        <DataMember(Name:="IsFirstNotice", EmitDefaultValue:=False)> _
        Protected m_IsFirstNotice As Boolean

        <DataField("is_supplemental_notice")> _
        <DataMember(Name:="IsSupplementalNotice", EmitDefaultValue:=False)> _
        Protected m_IsSupplementalNotice As Boolean

        <DataField("is_payment_request")> _
        <DataMember(Name:="IsPaymentRequest", EmitDefaultValue:=False)> _
        Protected m_IsPaymentRequest As Boolean

        <DataField("is_final_report")> _
        <DataMember(Name:="IsFinalReport", EmitDefaultValue:=False)> _
        Protected m_IsFinalReport As Boolean


        ''' <summary>
        ''' The ceded totals, their MTD counterparts and the ceded reserves are each stored
        ''' independently. The MTD values are not derived from the totals.
        ''' </summary>
        <DataField("ceded_losses")> _
        <DataMember(Name:="CededLosses", EmitDefaultValue:=False)> _
        Protected m_CededLosses As Decimal

        <DataField("ceded_expenses")> _
        <DataMember(Name:="CededExpenses", EmitDefaultValue:=False)> _
        Protected m_CededExpenses As Decimal

        <DataField("ceded_lae_expenses")> _
        <DataMember(Name:="CededLAEExpenses", EmitDefaultValue:=False)> _
        Protected m_CededLAEExpenses As Decimal

        <DataField("ceded_losses_mtd")> _
        <DataMember(Name:="CededLossesMTD", EmitDefaultValue:=False)> _
        Protected m_CededLossesMTD As Decimal

        <DataField("ceded_expenses_mtd")> _
        <DataMember(Name:="CededExpensesMTD", EmitDefaultValue:=False)> _
        Protected m_CededExpensesMTD As Decimal

        <DataField("ceded_lae_expenses_mtd")> _
        <DataMember(Name:="CededLAEExpensesMTD", EmitDefaultValue:=False)> _
        Protected m_CededLAEExpensesMTD As Decimal

        ''' <summary>
        ''' The DataField name ceded_losses_reserve and the DataMember name CededLossReserve differ
        ''' in wording. Code matching either name must use its exact spelling.
        ''' </summary>
        <DataField("ceded_losses_reserve")> _
        <DataMember(Name:="CededLossReserve", EmitDefaultValue:=False)> _
        Protected m_CededLossReserve As Decimal


        <DataField("ceded_expense_reserve")> _
        <DataMember(Name:="CededExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_CededExpenseReserve As Decimal

        <DataField("ceded_lae_expense_reserve")> _
        <DataMember(Name:="CededLAEExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_CededLAEExpenseReserve As Decimal

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every property in this class follows one pattern: the getter returns the backing field,
        ''' and the setter hands the field, the new value and a name string to SetFieldValue instead
        ''' of assigning directly.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' The third argument is the property's own name as a literal. Renaming a property
                ' means updating this string by hand, since nothing here ties the two together.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ReinsuranceParticipantInfoNum() As Integer
            Get
                Return Me.m_ReinsuranceParticipantInfoNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceParticipantInfoNum, value, "ReinsuranceParticipantInfoNum")
            End Set
        End Property



        ''' <summary>
        ''' The Decimal type keeps amounts such as 1234.56 exact, with no binary rounding. Every
        ''' money field in both classes uses Decimal.
        ''' </summary>
        Public Property TIV() As Decimal
            Get
                Return Me.m_TIV
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TIV, value, "TIV")
            End Set
        End Property

        Public Property ReinsuranceTreatyId() As Integer
            Get
                Return Me.m_ReinsuranceTreatyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceTreatyId, value, "ReinsuranceTreatyId")
            End Set
        End Property

        Public Property ReinsuranceTreatyLayerNum() As Integer
            Get
                Return Me.m_ReinsuranceTreatyLayerNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceTreatyLayerNum, value, "ReinsuranceTreatyLayerNum")
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class gives the field a starting value, so a new object can return
        ''' Nothing here. After a serialization or deserialization pass, a Nothing value becomes
        ''' String.Empty.
        ''' </summary>
        Public Property ReinsurerClaimNumber() As String
            Get
                Return Me.m_ReinsurerClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ReinsurerClaimNumber, value, "ReinsurerClaimNumber")
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' Like ReinsurerClaimNumber, this getter returns String.Empty rather than Nothing once a
        ''' serialization callback has run.
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the two strings above, this value is returned exactly as stored, because the
        ''' callbacks never touch m_ClaimNumber.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        ''' <summary>
        ''' The paid and reserve setters accept any Decimal, including negatives. No range check is
        ''' made before the call to SetFieldValue.
        ''' </summary>
        Public Property LossPaid() As Decimal
            Get
                Return Me.m_LossPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossPaid, value, "LossPaid")
            End Set
        End Property

        Public Property LAEPaid() As Decimal
            Get
                Return Me.m_LAEPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEPaid, value, "LAEPaid")
            End Set
        End Property

        Public Property ExpensePaid() As Decimal
            Get
                Return Me.m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpensePaid, value, "ExpensePaid")
            End Set
        End Property

        Public Property SubroPaid() As Decimal
            Get
                Return Me.m_SubroPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroPaid, value, "SubroPaid")
            End Set
        End Property

        Public Property SalvagePaid() As Decimal
            Get
                Return Me.m_SalvagePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SalvagePaid, value, "SalvagePaid")
            End Set
        End Property

        Public Property LossReserve() As Decimal
            Get
                Return Me.m_LossReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossReserve, value, "LossReserve")
            End Set
        End Property

        Public Property LAEReserve() As Decimal
            Get
                Return Me.m_LAEReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEReserve, value, "LAEReserve")
            End Set
        End Property

        Public Property ExpenseReserve() As Decimal
            Get
                Return Me.m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseReserve, value, "ExpenseReserve")
            End Set
        End Property

        Public Property SubroReserve() As Decimal
            Get
                Return Me.m_SubroReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroReserve, value, "SubroReserve")
            End Set
        End Property

        ''' <summary>
        ''' The retention setters do not compare RetentionAmountPaid with RetentionAmount. Either
        ''' may be set first.
        ''' </summary>
        Public Property RetentionAmount() As Decimal
            Get
                Return Me.m_RetentionAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RetentionAmount, value, "RetentionAmount")
            End Set
        End Property

        Public Property RetentionAmountPaid() As Decimal
            Get
                Return Me.m_RetentionAmountPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RetentionAmountPaid, value, "RetentionAmountPaid")
            End Set
        End Property


        ''' <summary>
        ''' Setting one recoverable property does not recompute the others. Callers must set the
        ''' total and its parts separately.
        ''' </summary>
        Public Property RecoverableAmount() As Decimal
            Get
                Return Me.m_RecoverableAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RecoverableAmount, value, "RecoverableAmount")
            End Set
        End Property

        Public Property RecoverableAmountLosses() As Decimal
            Get
                Return Me.m_RecoverableAmountLosses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RecoverableAmountLosses, value, "RecoverableAmountLosses")
            End Set
        End Property

        Public Property RecoverableAmountExpenses() As Decimal
            Get
                Return Me.m_RecoverableAmountExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RecoverableAmountExpenses, value, "RecoverableAmountExpenses")
            End Set
        End Property


        Public Property RecoverableAmountLAEExpense() As Decimal
            Get
                Return Me.m_RecoverableAmountLAEExpense
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RecoverableAmountLAEExpense, value, "RecoverableAmountLAEExpense")
            End Set
        End Property


        Public Property RecoverableAmountPaid() As Decimal
            Get
                Return Me.m_RecoverableAmountPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RecoverableAmountPaid, value, "RecoverableAmountPaid")
            End Set
        End Property

        Public Property PriorTotalPaidAmount() As Decimal
            Get
                Return Me.m_PriorTotalPaidAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorTotalPaidAmount, value, "PriorTotalPaidAmount")
            End Set
        End Property

        Public Property TotalIncurredAmount() As Decimal
            Get
                Return Me.m_TotalIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalIncurredAmount, value, "TotalIncurredAmount")
            End Set
        End Property

        Public Property TotalIncurredAmountPaid() As Decimal
            Get
                Return Me.m_TotalIncurredAmountPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalIncurredAmountPaid, value, "TotalIncurredAmountPaid")
            End Set
        End Property

        Public Property FirstExcessIncurredAmount() As Decimal
            Get
                Return Me.m_FirstExcessIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FirstExcessIncurredAmount, value, "FirstExcessIncurredAmount")
            End Set
        End Property

        Public Property SecondExcessIncurredAmount() As Decimal
            Get
                Return Me.m_SecondExcessIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SecondExcessIncurredAmount, value, "SecondExcessIncurredAmount")
            End Set
        End Property

        Public Property PaymentRequestAmount() As Decimal
            Get
                Return Me.m_PaymentRequestAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PaymentRequestAmount, value, "PaymentRequestAmount")
            End Set
        End Property

        ''' <summary>
        ''' The flag setters pass the new Boolean straight to SetFieldValue. Setting one flag does
        ''' not clear any other.
        ''' </summary>
        Public Property IsFirstNotice() As Boolean
            Get
                Return Me.m_IsFirstNotice
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsFirstNotice, value, "IsFirstNotice")
            End Set
        End Property

        Public Property IsSupplementalNotice() As Boolean
            Get
                Return Me.m_IsSupplementalNotice
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsSupplementalNotice, value, "IsSupplementalNotice")
            End Set
        End Property


        Public Property IsPaymentRequest() As Boolean
            Get
                Return Me.m_IsPaymentRequest
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsPaymentRequest, value, "IsPaymentRequest")
            End Set
        End Property

        Public Property IsFinalReport() As Boolean
            Get
                Return Me.m_IsFinalReport
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsFinalReport, value, "IsFinalReport")
            End Set
        End Property


        ''' <summary>
        ''' The ceded properties follow the same pass-through pattern. The MTD and total figures
        ''' must each be written explicitly.
        ''' </summary>
        Public Property CededLosses() As Decimal
            Get
                Return Me.m_CededLosses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLosses, value, "CededLosses")
            End Set
        End Property

        Public Property CededExpenses() As Decimal
            Get
                Return Me.m_CededExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpenses, value, "CededExpenses")
            End Set
        End Property

        Public Property CededLAEExpenses() As Decimal
            Get
                Return Me.m_CededLAEExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpenses, value, "CededLAEExpenses")
            End Set
        End Property

        Public Property CededLossesMTD() As Decimal
            Get
                Return Me.m_CededLossesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLossesMTD, value, "CededLossesMTD")
            End Set
        End Property

        Public Property CededExpensesMTD() As Decimal
            Get
                Return Me.m_CededExpensesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpensesMTD, value, "CededExpensesMTD")
            End Set
        End Property


        Public Property CededLAEExpensesMTD() As Decimal
            Get
                Return Me.m_CededLAEExpensesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpensesMTD, value, "CededLAEExpensesMTD")
            End Set
        End Property


        ''' <summary>
        ''' The ceded reserve properties end the list. Their backing fields are the last three
        ''' DataMembers in this class.
        ''' </summary>
        Public Property CededLossReserve() As Decimal
            Get
                Return Me.m_CededLossReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLossReserve, value, "CededLossReserve")
            End Set
        End Property

        Public Property CededExpenseReserve() As Decimal
            Get
                Return Me.m_CededExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpenseReserve, value, "CededExpenseReserve")
            End Set
        End Property

        Public Property CededLAEExpenseReserve() As Decimal
            Get
                Return Me.m_CededLAEExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpenseReserve, value, "CededLAEExpenseReserve")
            End Set
        End Property


#End Region

#Region " Constructors "

        ''' <summary>
        ''' The constructor only calls the base constructor. This class sets no fields itself, so
        ''' numbers start at 0, flags at False and strings at Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region " Internal Interface "

        ''' <summary>
        ''' Runs just before the object is serialized. It turns blank or whitespace-only strings
        ''' into Nothing so that EmitDefaultValue False leaves them out. For example, PolicyNumber =
        ''' "   " becomes Nothing and no PolicyNumber member is written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace is true for Nothing, "" and whitespace alone. All three
            ' cases end up as Nothing before writing.
            If String.IsNullOrWhiteSpace(Me.m_ReinsurerClaimNumber) Then Me.m_ReinsurerClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing

        End Sub

        ''' <summary>
        ''' Runs after serialization finishes and puts String.Empty back in place of Nothing, so the
        ''' live object is not left holding Nothing. A value that started as "   " comes back as "",
        ''' not as its original whitespace.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Any Nothing value is replaced here, including one that was already Nothing before
            ' serialization began. Either way, the getter returns String.Empty afterwards.
            If Me.m_ReinsurerClaimNumber Is Nothing Then Me.m_ReinsurerClaimNumber = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty

        End Sub

        ''' <summary>
        ''' On the receiving side, an omitted member leaves the field at Nothing. This callback
        ''' turns it into String.Empty, so "   " sent from the other side reads back as "".
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This has the same effect as OnSerializedMethod. Both the sender's copy and the
            ' receiver's copy end with String.Empty instead of Nothing.
            If Me.m_ReinsurerClaimNumber Is Nothing Then Me.m_ReinsurerClaimNumber = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty

        End Sub


#End Region

#Region " Public Interface "

#End Region

#Region " Private Interface "

#End Region

#Region " Iconnection Implementation "

#End Region

    End Class


#End Region

#Region " ReinsuranceClaimFinancialInfo Object "

    ''' <summary>
    ''' Provides production ready properties and methods to manage 
    ''' a ReinsuranceClaimFinancialInfo object.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
            Public Class ReinsuranceClaimFinancialInfo
        Inherits InsObject
        ' create ClaimFinancialInfo object
#Region " Member Variables "

        ''' <summary>
        ''' This class inherits InsObject rather than InsTableObject and has no DataTable attribute.
        ''' Its DataMembers also use EmitDefaultValue False, so zero amounts and ids are omitted
        ''' when serialized.
        ''' </summary>
        <DataField("claimant_num")> _
         <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' The claimant number and feature number identify which claimant and feature each row of
        ''' amounts belongs to within a claim.
        ''' </summary>
        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' This field shares the claimcontrol_id DataField name and the ClaimControlId DataMember
        ''' name with ReinsuranceClaimControl's field of the same name.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer


        ''' <summary>
        ''' The DataField name is indemnity_paid, but the DataMember name is LossPaid, the same name
        ''' ReinsuranceClaimControl uses for its loss_paid field.
        ''' </summary>
        <DataField("indemnity_paid")> _
        <DataMember(Name:="LossPaid", EmitDefaultValue:=False)> _
        Protected m_LossPaid As Decimal

        ''' <summary>
        ''' The alae_paid DataField is serialized as LAEPaid, matching the member name in
        ''' ReinsuranceClaimControl.
        ''' </summary>
        <DataField("alae_paid")> _
        <DataMember(Name:="LAEPaid", EmitDefaultValue:=False)> _
        Protected m_LAEPaid As Decimal

        <DataField("expense_paid")> _
        <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)> _
        Protected m_ExpensePaid As Decimal

        ''' <summary>
        ''' The subro and salvage DataFields carry no _paid suffix, yet they are serialized as
        ''' SubroPaid and SalvagePaid.
        ''' </summary>
        <DataField("subro")> _
        <DataMember(Name:="SubroPaid", EmitDefaultValue:=False)> _
        Protected m_SubroPaid As Decimal

        <DataField("salvage")> _
        <DataMember(Name:="SalvagePaid", EmitDefaultValue:=False)> _
        Protected m_SalvagePaid As Decimal

        ''' <summary>
        ''' In the same way, indemnity_reserve is serialized as LossReserve and alae_reserve as
        ''' LAEReserve.
        ''' </summary>
        <DataField("indemnity_reserve")> _
        <DataMember(Name:="LossReserve", EmitDefaultValue:=False)> _
        Protected m_LossReserve As Decimal

        <DataField("alae_reserve")> _
        <DataMember(Name:="LAEReserve", EmitDefaultValue:=False)> _
        Protected m_LAEReserve As Decimal

        <DataField("expense_reserve")> _
        <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)> _
        Protected m_ExpenseReserve As Decimal

        ''' <summary>
        ''' The anticipated_subro DataField is serialized as SubroReserve.
        ''' </summary>
        <DataField("anticipated_subro")> _
        <DataMember(Name:="SubroReserve", EmitDefaultValue:=False)> _
        Protected m_SubroReserve As Decimal

        ''' <summary>
        ''' ExpenseRecovery and OtherRecovery exist only in this class. ReinsuranceClaimControl has
        ''' no members with these names.
        ''' </summary>
        <DataField("expense_recovery")> _
        <DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)> _
        Protected m_ExpenseRecovery As Decimal

        <DataField("other_recovery")> _
        <DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)> _
        Protected m_OtherRecovery As Decimal

        ''' <summary>
        ''' The properties here use the same getter and SetFieldValue setter pattern as
        ''' ReinsuranceClaimControl, with the property name passed as a string.
        ''' </summary>
        Public Property LossReserve() As Decimal
            Get
                Return Me.m_LossReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossReserve, value, "LossReserve")
            End Set
        End Property

        Public Property LAEReserve() As Decimal
            Get
                Return Me.m_LAEReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEReserve, value, "LAEReserve")
            End Set
        End Property

        Public Property ExpenseReserve() As Decimal
            Get
                Return Me.m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseReserve, value, "ExpenseReserve")
            End Set
        End Property

        Public Property SubroReserve() As Decimal
            Get
                Return Me.m_SubroReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroReserve, value, "SubroReserve")
            End Set
        End Property

        Public Property LossPaid() As Decimal
            Get
                Return Me.m_LossPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossPaid, value, "LossPaid")
            End Set
        End Property

        Public Property LAEPaid() As Decimal
            Get
                Return Me.m_LAEPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEPaid, value, "LAEPaid")
            End Set
        End Property

        Public Property ExpensePaid() As Decimal
            Get
                Return Me.m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpensePaid, value, "ExpensePaid")
            End Set
        End Property

        Public Property SubroPaid() As Decimal
            Get
                Return Me.m_SubroPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroPaid, value, "SubroPaid")
            End Set
        End Property

        Public Property SalvagePaid() As Decimal
            Get
                Return Me.m_SalvagePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SalvagePaid, value, "SalvagePaid")
            End Set
        End Property

        ''' <summary>
        ''' ClaimantNum and ClaimFeatureNum are plain Integers with no range check. A value of 0 is
        ''' omitted when serialized.
        ''' </summary>
        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFeatureNum, value, "ClaimFeatureNum")
            End Set
        End Property

        ''' <summary>
        ''' This property exposes the ClaimControlId field shared by name with
        ''' ReinsuranceClaimControl. Nothing in this class checks that a matching
        ''' ReinsuranceClaimControl record exists.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>
        ''' The recovery setters accept any Decimal, including negatives, and pass it straight to
        ''' SetFieldValue.
        ''' </summary>
        Public Property ExpenseRecovery() As Decimal
            Get
                Return Me.m_ExpenseRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseRecovery, value, "ExpenseRecovery")
            End Set
        End Property

        Public Property OtherRecovery() As Decimal
            Get
                Return Me.m_OtherRecovery
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_OtherRecovery, value, "OtherRecovery")
            End Set
        End Property

#End Region ' Member Variables

#Region " Constructors "

        ''' <summary>
        ''' Only the base constructor runs here. Every numeric field starts at 0.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region " Internal Interface "

        ''' <summary>
        ''' All fields in this class are Integer or Decimal, with no strings, so there is nothing to
        ''' normalize. This callback and the two below do nothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The callback is empty. Serialization leaves the field values unchanged.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The callback is empty. Omitted members stay at their default of 0 after deserializing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

#Region " Public Interface "

#End Region

    End Class


#End Region

End Namespace
