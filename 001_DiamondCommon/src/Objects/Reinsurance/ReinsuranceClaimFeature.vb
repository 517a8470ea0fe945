Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance

    ''' <summary>
    ''' Reinsurance record for one claim feature under one treaty layer. Columns come from the
    ''' DataTable and DataField attributes, and the WCF message shape comes from the DataMember
    ''' names. Those Name values are the wire contract: renaming a Protected field changes neither
    ''' the message nor the column mapping, but changing a Name breaks existing service clients.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "EOPReinsuranceClaimFeature", "", "policy_id", "policyimage_num", "claimcontrol_id", "claimant_num", "claimfeature_num", "reinsurancetreaty_id", "reinsurancetreatylayer_num", "asl_id", "majorperil_id", "reinsuranceparticipantinfo_num")>
    Public Class ReinsuranceClaimFeature
        Inherits InsTableObject

        ''' <summary>
        ''' Every member in this class uses EmitDefaultValue:=False. A zero id, zero amount, False
        ''' flag or Nothing string is therefore left out of the message and arrives as the type's
        ''' default. A receiver cannot tell a real zero from a value that was never sent.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' No DataMember in this class sets Order, so the serializer writes the members
        ''' alphabetically by Name rather than in declaration order. Moving fields around here
        ''' leaves the message unchanged. claimant_num is one of the column names listed in the
        ''' class's DataTable attribute.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' claimcontrol_id, claimant_num and claimfeature_num each appear twice: once in their own
        ''' DataField and once in the DataTable column list. Renaming one of these columns means
        ''' changing both string literals together.
        ''' </summary>
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' reinsuranceparticipantinfo_num closes the DataTable column list. ParticipantPercentage
        ''' below has only a DataMember, so of the two participant members only this one is tied to
        ''' a column.
        ''' </summary>
        <DataField("reinsuranceparticipantinfo_num")>
        <DataMember(Name:="ReinsuranceParticipantInfoNum", EmitDefaultValue:=False)>
        Protected m_ReinsuranceParticipantInfoNum As Integer

        ''' <summary>
        ''' The column is tiv_amount, while the property and the wire name are both TIV. A search on
        ''' one spelling will not find the other.
        ''' </summary>
        <DataField("tiv_amount")>
        <DataMember(Name:="TIV", EmitDefaultValue:=False)>
        Protected m_TIV As Decimal

        ''' <summary>
        ''' This member has a DataMember but no DataField. It travels over WCF, but the attribute
        ''' mapping does not tie it to any column, so a value set here is not carried by that
        ''' mapping.
        ''' </summary>
        <DataMember(Name:="ParticipantPercentage", EmitDefaultValue:=False)>
        Protected m_ParticipantPercentage As Decimal

        ''' <summary>
        ''' This DataField and five others pass True as a second argument: coveragecode_id,
        ''' prior_ceded_losses, prior_ceded_expenses, prior_ceded_lae_expenses and
        ''' claimcatastrophie_id. Every other DataField passes only the column name, so a new member
        ''' must copy one form or the other deliberately.
        ''' </summary>
        <DataField("companystatelob_id", True)>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer


        ''' <summary>
        ''' None of the columns named in the DataTable attribute carries the True argument. This one
        ''' and companystatelob_id are flagged but are not in that list.
        ''' </summary>
        <DataField("coveragecode_id", True)>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer


        ''' <summary>
        ''' The treaty id and the layer number are stored as two separate Integer columns, and both
        ''' appear in the DataTable column list.
        ''' </summary>
        <DataField("reinsurancetreaty_id")>
        <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)>
        Protected m_ReinsuranceTreatyId As Integer

        <DataField("reinsurancetreatylayer_num")>
        <DataMember(Name:="ReinsuranceTreatyLayerNum", EmitDefaultValue:=False)>
        Protected m_ReinsuranceTreatyLayerNum As Integer

        ''' <summary>
        ''' The serialization hooks below normalize this string and PolicyNumber. A blank value is
        ''' omitted on the wire and reads back as String.Empty, never as Nothing.
        ''' </summary>
        <DataField("reinsurer_claim_number")>
        <DataMember(Name:="ReinsurerClaimNumber", EmitDefaultValue:=False)>
        Protected m_ReinsurerClaimNumber As String

        ''' <summary>
        ''' policy_id heads the DataTable column list. PolicyId is an Integer and the serialization
        ''' hooks leave it alone, unlike the PolicyNumber string below it.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Worked trace through the hooks for this field: an in-memory "" becomes Nothing before
        ''' writing and "" again after, while Nothing ends as "". A value such as "P-1" passes
        ''' through both hooks unchanged.
        ''' </summary>
        <DataField("policy_number")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' The serialization hooks do not touch ClaimNumber. After deserialization it can be
        ''' Nothing, while ReinsurerClaimNumber and PolicyNumber are always at least String.Empty.
        ''' Callers must handle Nothing here.
        ''' </summary>
        <DataField("claim_number")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' The wire name ASLId keeps its capital letters. DataContract member names are
        ''' case-sensitive, so a client that sends AslId would leave this member at 0.
        ''' </summary>
        <DataField("asl_id")>
        <DataMember(Name:="ASLId", EmitDefaultValue:=False)>
        Protected m_ASLId As Integer

        <DataField("majorperil_id")>
        <DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)>
        Protected m_MajorPerilId As Integer

        ''' <summary>
        ''' Amounts are Decimal so cents stay exact through the column and the message. A zero
        ''' amount is dropped from the message and comes back as 0, so the value still survives a
        ''' round trip.
        ''' </summary>
        <DataField("loss_paid")>
        <DataMember(Name:="LossPaid", EmitDefaultValue:=False)>
        Protected m_LossPaid As Decimal

        ''' <summary>
        ''' Decimal equality ignores scale, so 0.00 equals the default and is omitted. It comes back
        ''' as 0 with no decimal places: the value is kept, but its text form changes.
        ''' </summary>
        <DataField("lae_paid")>
        <DataMember(Name:="LAEPaid", EmitDefaultValue:=False)>
        Protected m_LAEPaid As Decimal

        ''' <summary>
        ''' Paid amounts are held as one column per category (loss, LAE, expense, subro, salvage).
        ''' This class stores no total of them, so any sum is computed by the caller.
        ''' </summary>
        <DataField("expense_paid")>
        <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
        Protected m_ExpensePaid As Decimal

        <DataField("subro_paid")>
        <DataMember(Name:="SubroPaid", EmitDefaultValue:=False)>
        Protected m_SubroPaid As Decimal

        <DataField("salvage_paid")>
        <DataMember(Name:="SalvagePaid", EmitDefaultValue:=False)>
        Protected m_SalvagePaid As Decimal

        ''' <summary>
        ''' Reserve members are set independently of the paid members. Nothing in this class moves
        ''' an amount from reserve to paid or checks one against the other.
        ''' </summary>
        <DataField("loss_reserve")>
        <DataMember(Name:="LossReserve", EmitDefaultValue:=False)>
        Protected m_LossReserve As Decimal

        <DataField("lae_reserve")>
        <DataMember(Name:="LAEReserve", EmitDefaultValue:=False)>
        Protected m_LAEReserve As Decimal

        <DataField("expense_reserve")>
        <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
        Protected m_ExpenseReserve As Decimal

        <DataField("subro_reserve")>
        <DataMember(Name:="SubroReserve", EmitDefaultValue:=False)>
        Protected m_SubroReserve As Decimal

        ''' <summary>
        ''' The column abbreviates amount as amt (retention_amt, prior_total_paid_amt,
        ''' total_incurred_amt, payment_request_amt), while the wire names spell out Amount.
        ''' </summary>
        <DataField("retention_amt")>
        <DataMember(Name:="RetentionAmount", EmitDefaultValue:=False)>
        Protected m_RetentionAmount As Decimal

        <DataField("prior_total_paid_amt")>
        <DataMember(Name:="PriorTotalPaidAmount", EmitDefaultValue:=False)>
        Protected m_PriorTotalPaidAmount As Decimal

        <DataField("total_incurred_amt")>
        <DataMember(Name:="TotalIncurredAmount", EmitDefaultValue:=False)>
        Protected m_TotalIncurredAmount As Decimal

        ''' <summary>
        ''' total_incurred_amt_paid is a separate column from total_incurred_amt above. The two
        ''' names differ only by the _paid suffix, so check which one a query or report reads.
        ''' </summary>
        <DataField("total_incurred_amt_paid")>
        <DataMember(Name:="TotalIncurredAmountPaid", EmitDefaultValue:=False)>
        Protected m_TotalIncurredAmountPaid As Decimal

        ''' <summary>
        ''' FirstExcessIncurredAmount and SecondExcessIncurredAmount are stored values only. This
        ''' class does not derive them from TotalIncurredAmount or RetentionAmount.
        ''' </summary>
        <DataField("first_excess_incurred_amt")>
        <DataMember(Name:="FirstExcessIncurredAmount", EmitDefaultValue:=False)>
        Protected m_FirstExcessIncurredAmount As Decimal

        <DataField("second_excess_incurred_amt")>
        <DataMember(Name:="SecondExcessIncurredAmount", EmitDefaultValue:=False)>
        Protected m_SecondExcessIncurredAmount As Decimal

        ''' <summary>
        ''' No code in this class links PaymentRequestAmount to the IsPaymentRequest flag. Setting
        ''' one leaves the other as it was.
        ''' </summary>
        <DataField("payment_request_amt")>
        <DataMember(Name:="PaymentRequestAmount", EmitDefaultValue:=False)>
        Protected m_PaymentRequestAmount As Decimal


        ''' <summary>
        ''' A False flag is omitted from the message and deserializes as False, so flags round-trip.
        ''' Only a True flag actually appears in the payload.
        ''' </summary>
        <DataField("is_first_notice")>
        <DataMember(Name:="IsFirstNotice", EmitDefaultValue:=False)>
        Protected m_IsFirstNotice As Boolean

        ''' <summary>
        ''' The four notice and report flags are independent Booleans. This class does not stop more
        ''' than one of them from being True at the same time.
        ''' </summary>
        <DataField("is_supplemental_notice")>
        <DataMember(Name:="IsSupplementalNotice", EmitDefaultValue:=False)>
        Protected m_IsSupplementalNotice As Boolean

        <DataField("is_payment_request")>
        <DataMember(Name:="IsPaymentRequest", EmitDefaultValue:=False)>
        Protected m_IsPaymentRequest As Boolean

        <DataField("is_final_report")>
        <DataMember(Name:="IsFinalReport", EmitDefaultValue:=False)>
        Protected m_IsFinalReport As Boolean

        ''' <summary>
        ''' Ceded amounts come in four families (current, prior, MTD, reserve), each split into
        ''' losses, expenses and LAE expenses, for twelve members. This class computes none of them
        ''' from another.
        ''' </summary>
        <DataField("ceded_losses")>
        <DataMember(Name:="CededLosses", EmitDefaultValue:=False)>
        Protected m_CededLosses As Decimal

        ''' <summary>
        ''' Of the twelve ceded members, only the three prior ones pass True to DataField.
        ''' </summary>
        <DataField("prior_ceded_losses", True)>
        <DataMember(Name:="PriorCededLosses", EmitDefaultValue:=False)>
        Protected m_PriorCededLosses As Decimal

        <DataField("ceded_expenses")>
        <DataMember(Name:="CededExpenses", EmitDefaultValue:=False)>
        Protected m_CededExpenses As Decimal


        <DataField("ceded_lae_expenses")>
        <DataMember(Name:="CededLAEExpenses", EmitDefaultValue:=False)>
        Protected m_CededLAEExpenses As Decimal

        <DataField("prior_ceded_expenses", True)>
        <DataMember(Name:="PriorCededExpenses", EmitDefaultValue:=False)>
        Protected m_PriorCededExpenses As Decimal

        <DataField("prior_ceded_lae_expenses", True)>
        <DataMember(Name:="PriorCededLAEExpenses", EmitDefaultValue:=False)>
        Protected m_PriorCededLAEExpenses As Decimal

        ''' <summary>
        ''' The month-to-date columns end in _mtd, and their wire names end in MTD.
        ''' </summary>
        <DataField("ceded_losses_mtd")>
        <DataMember(Name:="CededLossesMTD", EmitDefaultValue:=False)>
        Protected m_CededLossesMTD As Decimal

        <DataField("ceded_expenses_mtd")>
        <DataMember(Name:="CededExpensesMTD", EmitDefaultValue:=False)>
        Protected m_CededExpensesMTD As Decimal

        <DataField("ceded_lae_expenses_mtd")>
        <DataMember(Name:="CededLAEExpensesMTD", EmitDefaultValue:=False)>
        Protected m_CededLAEExpensesMTD As Decimal

        ''' <summary>
        ''' The column name is plural (ceded_losses_reserve), while the wire and property name is
        ''' singular (CededLossReserve). The mapping follows these literal strings.
        ''' </summary>
        <DataField("ceded_losses_reserve")>
        <DataMember(Name:="CededLossReserve", EmitDefaultValue:=False)>
        Protected m_CededLossReserve As Decimal

        <DataField("ceded_expense_reserve")>
        <DataMember(Name:="CededExpenseReserve", EmitDefaultValue:=False)>
        Protected m_CededExpenseReserve As Decimal


        <DataField("ceded_lae_expense_reserve")>
        <DataMember(Name:="CededLAEExpenseReserve", EmitDefaultValue:=False)>
        Protected m_CededLAEExpenseReserve As Decimal


        ''' <summary>
        ''' Only the column string is spelled claimcatastrophie_id. The wire name, the property and
        ''' the SetFieldValue name all use ClaimCatastropheId, so each of these must be changed
        ''' separately.
        ''' </summary>
        <DataField("claimcatastrophie_id", True)>
        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheId As Integer

        ''' <summary>
        ''' DataContractSerializer creates instances without running New. A default assigned here
        ''' would reach objects built in code but not deserialized ones. Members are left at their
        ''' type defaults so both paths start from the same state.
        ''' </summary>
        Public Sub New()
            ' (do not initialize or set defaults for members in the New procedure)
        End Sub

        ''' <summary>
        ''' Like every property in this class, the setter hands the field and the property's own
        ''' name to SetFieldValue instead of assigning directly. A new property should keep that
        ''' pattern, and the name string should stay equal to the property name.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property


        Public Property ClaimantNum() As Integer
            Get
                ' Getters return the field directly, and only setters go through SetFieldValue, so
                ' reading a property runs no other code.
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class passes True as the last SetFieldValue argument. None
                ' passes False.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property


        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property


        Public Property ReinsuranceParticipantInfoNum() As Integer
            Get
                Return Me.m_ReinsuranceParticipantInfoNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceParticipantInfoNum, value, "ReinsuranceParticipantInfoNum", True)
            End Set
        End Property


        Public Property TIV() As Decimal
            Get
                Return Me.m_TIV
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TIV, value, "TIV", True)
            End Set
        End Property


        ''' <summary>
        ''' The setter still goes through SetFieldValue with the name ParticipantPercentage, as the
        ''' column-mapped properties do, even though this field has no DataField.
        ''' </summary>
        Public Property ParticipantPercentage() As Decimal
            Get
                Return Me.m_ParticipantPercentage
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ParticipantPercentage, value, "ParticipantPercentage", True)
            End Set
        End Property


        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property


        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property


        Public Property ReinsuranceTreatyId() As Integer
            Get
                Return Me.m_ReinsuranceTreatyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceTreatyId, value, "ReinsuranceTreatyId", True)
            End Set
        End Property


        Public Property ReinsuranceTreatyLayerNum() As Integer
            Get
                Return Me.m_ReinsuranceTreatyLayerNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ReinsuranceTreatyLayerNum, value, "ReinsuranceTreatyLayerNum", True)
            End Set
        End Property


        Public Property ReinsurerClaimNumber() As String
            Get
                ' On an object built with New and never serialized, this returns Nothing, because
                ' New assigns nothing. It is non-Nothing only after a hook has run and no later
                ' setter call stored Nothing.
                Return Me.m_ReinsurerClaimNumber
            End Get
            Set(ByVal value As String)
                ' Nothing, "" and whitespace are stored as given. They are normalized only when
                ' the object is serialized or deserialized, not here.
                Me.SetFieldValue(Of String)(Me.m_ReinsurerClaimNumber, value, "ReinsurerClaimNumber", True)
            End Set
        End Property


        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property


        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' An assigned value of "  " stays in memory until the object is sent. It is then
                ' left off the wire and becomes String.Empty on the sender.
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property


        Public Property ClaimNumber() As String
            Get
                ' This can return Nothing on a new object as well as on a received one, so use
                ' String.IsNullOrEmpty rather than comparing to String.Empty.
                Return Me.m_ClaimNumber
            End Get
            Set(ByVal value As String)
                ' Blank values set here are not cleared by any hook. "" is not Nothing, so it is
                ' written as an empty element instead of being omitted, and "  " is sent with its
                ' spaces.
                Me.SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property


        Public Property ASLId() As Integer
            Get
                Return Me.m_ASLId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ASLId, value, "ASLId", True)
            End Set
        End Property


        Public Property MajorPerilId() As Integer
            Get
                Return Me.m_MajorPerilId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MajorPerilId, value, "MajorPerilId", True)
            End Set
        End Property


        Public Property LossPaid() As Decimal
            Get
                Return Me.m_LossPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossPaid, value, "LossPaid", True)
            End Set
        End Property


        Public Property LAEPaid() As Decimal
            Get
                Return Me.m_LAEPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEPaid, value, "LAEPaid", True)
            End Set
        End Property


        Public Property ExpensePaid() As Decimal
            Get
                Return Me.m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpensePaid, value, "ExpensePaid", True)
            End Set
        End Property


        Public Property SubroPaid() As Decimal
            Get
                Return Me.m_SubroPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroPaid, value, "SubroPaid", True)
            End Set
        End Property


        Public Property SalvagePaid() As Decimal
            Get
                Return Me.m_SalvagePaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SalvagePaid, value, "SalvagePaid", True)
            End Set
        End Property


        Public Property LossReserve() As Decimal
            Get
                Return Me.m_LossReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LossReserve, value, "LossReserve", True)
            End Set
        End Property


        Public Property LAEReserve() As Decimal
            Get
                Return Me.m_LAEReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_LAEReserve, value, "LAEReserve", True)
            End Set
        End Property


        Public Property ExpenseReserve() As Decimal
            Get
                Return Me.m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ExpenseReserve, value, "ExpenseReserve", True)
            End Set
        End Property


        Public Property SubroReserve() As Decimal
            Get
                Return Me.m_SubroReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SubroReserve, value, "SubroReserve", True)
            End Set
        End Property


        Public Property RetentionAmount() As Decimal
            Get
                Return Me.m_RetentionAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RetentionAmount, value, "RetentionAmount", True)
            End Set
        End Property


        Public Property PriorTotalPaidAmount() As Decimal
            Get
                Return Me.m_PriorTotalPaidAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorTotalPaidAmount, value, "PriorTotalPaidAmount", True)
            End Set
        End Property


        Public Property TotalIncurredAmount() As Decimal
            Get
                Return Me.m_TotalIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalIncurredAmount, value, "TotalIncurredAmount", True)
            End Set
        End Property


        Public Property TotalIncurredAmountPaid() As Decimal
            Get
                Return Me.m_TotalIncurredAmountPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalIncurredAmountPaid, value, "TotalIncurredAmountPaid", True)
            End Set
        End Property


        Public Property FirstExcessIncurredAmount() As Decimal
            Get
                Return Me.m_FirstExcessIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FirstExcessIncurredAmount, value, "FirstExcessIncurredAmount", True)
            End Set
        End Property


        Public Property SecondExcessIncurredAmount() As Decimal
            Get
                Return Me.m_SecondExcessIncurredAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SecondExcessIncurredAmount, value, "SecondExcessIncurredAmount", True)
            End Set
        End Property


        Public Property PaymentRequestAmount() As Decimal
            Get
                Return Me.m_PaymentRequestAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PaymentRequestAmount, value, "PaymentRequestAmount", True)
            End Set
        End Property


        Public Property IsFirstNotice() As Boolean
            Get
                Return Me.m_IsFirstNotice
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsFirstNotice, value, "IsFirstNotice", True)
            End Set
        End Property


        Public Property IsSupplementalNotice() As Boolean
            Get
                Return Me.m_IsSupplementalNotice
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsSupplementalNotice, value, "IsSupplementalNotice", True)
            End Set
        End Property


        Public Property IsPaymentRequest() As Boolean
            Get
                Return Me.m_IsPaymentRequest
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsPaymentRequest, value, "IsPaymentRequest", True)
            End Set
        End Property


        Public Property IsFinalReport() As Boolean
            Get
                Return Me.m_IsFinalReport
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsFinalReport, value, "IsFinalReport", True)
            End Set
        End Property


        ''' <summary>
        ''' No ceded setter checks sign or range before calling SetFieldValue. A negative amount
        ''' reaches that method unchanged.
        ''' </summary>
        Public Property CededLosses() As Decimal
            Get
                Return Me.m_CededLosses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLosses, value, "CededLosses", True)
            End Set
        End Property


        Public Property PriorCededLosses() As Decimal
            Get
                Return Me.m_PriorCededLosses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorCededLosses, value, "PriorCededLosses", True)
            End Set
        End Property


        Public Property CededExpenses() As Decimal
            Get
                Return Me.m_CededExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpenses, value, "CededExpenses", True)
            End Set
        End Property

        Public Property CededLAEExpenses() As Decimal
            Get
                Return Me.m_CededLAEExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpenses, value, "CededLAEExpenses", True)
            End Set
        End Property


        Public Property PriorCededExpenses() As Decimal
            Get
                Return Me.m_PriorCededExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorCededExpenses, value, "PriorCededExpenses", True)
            End Set
        End Property


        Public Property PriorCededLAEExpenses() As Decimal
            Get
                Return Me.m_PriorCededLAEExpenses
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_PriorCededLAEExpenses, value, "PriorCededLAEExpenses", True)
            End Set
        End Property


        Public Property CededLossesMTD() As Decimal
            Get
                Return Me.m_CededLossesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLossesMTD, value, "CededLossesMTD", True)
            End Set
        End Property


        Public Property CededExpensesMTD() As Decimal
            Get
                Return Me.m_CededExpensesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpensesMTD, value, "CededExpensesMTD", True)
            End Set
        End Property

        Public Property CededLAEExpensesMTD() As Decimal
            Get
                Return Me.m_CededLAEExpensesMTD
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpensesMTD, value, "CededLAEExpensesMTD", True)
            End Set
        End Property


        Public Property CededLossReserve() As Decimal
            Get
                Return Me.m_CededLossReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLossReserve, value, "CededLossReserve", True)
            End Set
        End Property


        Public Property CededExpenseReserve() As Decimal
            Get
                Return Me.m_CededExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededExpenseReserve, value, "CededExpenseReserve", True)
            End Set
        End Property


        Public Property CededLAEExpenseReserve() As Decimal
            Get
                Return Me.m_CededLAEExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CededLAEExpenseReserve, value, "CededLAEExpenseReserve", True)
            End Set
        End Property


        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property


        ''' <summary>
        ''' Runs just before writing. EmitDefaultValue:=False only drops Nothing, not an empty
        ''' string, so blank values are turned into Nothing here to keep them off the wire. For
        ''' example, PolicyNumber = "   " becomes Nothing and is not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is True for Nothing, "" and whitespace-only text such as a lone
            ' tab. A value with any other character, such as " X ", is sent with its spaces
            ' intact.
            If String.IsNullOrWhiteSpace(Me.m_ReinsurerClaimNumber) Then Me.m_ReinsurerClaimNumber = Nothing
            ' The field is assigned directly rather than through the PolicyNumber setter, so
            ' SetFieldValue is not called for this temporary change. If writing fails after this
            ' point, OnSerialized does not run and the field stays Nothing.
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the sender's object keeps non-null
        ''' strings once it has been sent. Whitespace content is not restored: a PolicyNumber of "
        ''' " stays String.Empty after serialization, so sending the object changes it.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Nothing here can mean the value was blank before sending or was already Nothing.
            ' Both cases end as String.Empty, so a field that was Nothing before a send is
            ' String.Empty after it.
            If Me.m_ReinsurerClaimNumber Is Nothing Then Me.m_ReinsurerClaimNumber = String.Empty
            ' Setting String.Empty here happens after the message is written, so it never reaches
            ' the wire. It only changes the sender's copy.
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A member absent from the message stays Nothing because New never ran. Setting
        ''' String.Empty here lets callers see the same value whether the blank string was sent or
        ''' omitted. ClaimNumber is not included and can remain Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This runs after every member present in the message has been read. A
            ' ReinsurerClaimNumber that was sent is already in place, and only an absent one is
            ' replaced.
            If Me.m_ReinsurerClaimNumber Is Nothing Then Me.m_ReinsurerClaimNumber = String.Empty
            ' This is again a direct field assignment, so SetFieldValue is not called when the
            ' received object's PolicyNumber is filled with String.Empty.
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

    End Class

End Namespace
