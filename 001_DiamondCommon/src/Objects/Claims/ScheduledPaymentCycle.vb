' Describes a recurring claim payment schedule, with its amount, payee text, transaction category
' and type, benefit and offset codes, frequency flags and end rules. It also carries the
' transactions, payees and pay-to-the-order-of links attached to it. Scalar fields map to columns
' through DataField and to wire names through DataMember, and their setters pass each change to
' the inherited SetFieldValue. The constructor sets both strings to String.Empty, and the three
' serialization hooks keep that rule: blanks become Nothing before writing and empty again after
' writing and after reading. The collections are created on first read, so callers can add to them
' without a null check.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects

#End Region 'Imports

Namespace Objects.Claims

#Region " ScheduledPaymentCycle "

    <Serializable(), DataContract(Name:="ClaimScheduledPaymentCycle", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimScheduledPaymentCycle", "claimscheduledpaymentcycle_id", New String() {"claimscheduledpaymentcycle_id"})>
    <KnownType(GetType(Transaction.Transaction))>
    <KnownType(GetType(TransactionPTTOOLink))>
    <KnownType(GetType(Transaction.Payee))>
    Public Class ScheduledPaymentCycle
        Inherits InsTableObject

#Region " Constructors "

        ''' <summary>
        ''' Only the two strings are initialised; dates, ids and collections stay unset.
        ''' Deserialization skips this constructor, which is why the OnDeserialized hook repeats the
        ''' string defaults.
        ''' </summary>
        Public Sub New()
            m_PayToTheOrderOf = String.Empty
            m_Remark = String.Empty
        End Sub

#End Region

#Region " Member Variables "

        <DataField("claimscheduledpaymentcycle_id"), DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)>
        Protected m_ClaimScheduledPaymentCycleId As IdValue

        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Typed as the ClaimScheduledPaymentCycleStatus enum, so it serializes by member name, and
        ''' EmitDefaultValue False omits the enum's zero value.
        ''' </summary>
        <DataField("claimscheduledpaymentcyclestatus_id"), DataMember(Name:="ClaimScheduledPaymentCycleStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimScheduledPaymentCycleStatusId As ClaimScheduledPaymentCycleStatus

        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' Amount is a Decimal with no sign or range check here, so a zero or negative amount is
        ''' stored as given; a zero amount is also omitted on the wire.
        ''' </summary>
        <DataField("recurring_payment_amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        ''' <summary>
        ''' Category and type ids are plain Integers with no lookup here; 0 is their unset value and
        ''' is left out when serialized.
        ''' </summary>
        <DataField("claimtransactioncategory_id"), DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionCategoryId As Integer

        <DataField("claimtransactiontype_id"), DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionTypeId As Integer

        ''' <summary>
        ''' PayToTheOrderOf is free text that starts as String.Empty from the constructor; the hooks
        ''' treat whitespace-only text as blank.
        ''' </summary>
        <DataField("pay_to_the_order_of"), DataMember(Name:="PayToTheOrderOf", EmitDefaultValue:=False)>
        Protected m_PayToTheOrderOf As String

        <DataField("remark"), DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Protected m_Remark As String

        ''' <summary>
        ''' BenefitStart and BenefitEnd are separate from StartDate and EndDate, and none of the
        ''' three hooks touches them, so they serialize in whatever state they hold.
        ''' </summary>
        <DataField("benefit_start"), DataMember(Name:="BenefitStart", EmitDefaultValue:=False)>
        Protected m_BenefitStart As InsDateTime

        <DataField("benefit_end"), DataMember(Name:="BenefitEnd", EmitDefaultValue:=False)>
        Protected m_BenefitEnd As InsDateTime

        <DataField("lump_sum_indicator"), DataMember(Name:="LumpSum", EmitDefaultValue:=False)>
        Protected m_LumpSum As Boolean

        <DataField("claimtransactionbenefittypecode_id"), DataMember(Name:="ClaimTransactionBenefitTypeCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionBenefitTypeCodeId As Integer

        ''' <summary>
        ''' The offset code and offset amount are stored independently; nothing here requires an
        ''' amount to come with a code or compares it with Amount.
        ''' </summary>
        <DataField("benefitoffsetcode_id"), DataMember(Name:="BenefitOffsetCodeId", EmitDefaultValue:=False)>
        Protected m_BenefitOffsetCodeId As Integer

        <DataField("benefit_offset_amount"), DataMember(Name:="BenefitOffsetAmount", EmitDefaultValue:=False)>
        Protected m_BenefitOffsetAmount As Decimal

        <DataField("jurisdiction_state_id"), DataMember(Name:="JurisdictionStateId", EmitDefaultValue:=False)>
        Protected m_JurisdictionStateId As Integer

        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        ''' <summary>
        ''' StartDate and EndDate are the two dates the serialization hooks switch between empty and
        ''' nothing.
        ''' </summary>
        <DataField("start_date"), DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        <DataField("end_date"), DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Protected m_EndDate As InsDateTime

        ''' <summary>
        ''' Weekly, BiWeekly and Monthly are independent flags; nothing in this class stops more
        ''' than one being True or all being False, so code reading them must decide how to treat
        ''' none or several set.
        ''' </summary>
        <DataField("weekly"), DataMember(Name:="Weekly", EmitDefaultValue:=False)>
        Protected m_Weekly As Boolean

        <DataField("biweekly"), DataMember(Name:="BiWeekly", EmitDefaultValue:=False)>
        Protected m_BiWeekly As Boolean

        <DataField("monthly"), DataMember(Name:="Monthly", EmitDefaultValue:=False)>
        Protected m_Monthly As Boolean

        ''' <summary>
        ''' NoEndDate, EndAfter with OccurrenceNumber, and EndBy with EndDate store the end rule as
        ''' separate fields; setting one does not clear the others.
        ''' </summary>
        <DataField("has_no_end_date"), DataMember(Name:="NoEndDate", EmitDefaultValue:=False)>
        Protected m_NoEndDate As Boolean

        <DataField("end_after_occurrence_number_met"), DataMember(Name:="EndAfter", EmitDefaultValue:=False)>
        Protected m_EndAfter As Boolean

        <DataField("number_of_occurrences_before_ending"), DataMember(Name:="OccurrenceNumber", EmitDefaultValue:=False)>
        Protected m_OccurrenceNumber As Integer

        <DataField("cycle_ends_by_certain_date"), DataMember(Name:="EndBy", EmitDefaultValue:=False)>
        Protected m_EndBy As Boolean

        ''' <summary>
        ''' The monthly-day and day-of-week values are Byte, so they hold 0 to 255 and 0 is omitted
        ''' on the wire; no check here keeps them to a valid calendar day.
        ''' </summary>
        <DataField("first_monthly_day"), DataMember(Name:="FirstMonthlyDay", EmitDefaultValue:=False)>
        Protected m_FirstMonthlyDay As Byte

        <DataField("second_monthly_day"), DataMember(Name:="SecondMonthlyDay", EmitDefaultValue:=False)>
        Protected m_SecondMonthlyDay As Byte

        <DataField("day_of_the_week"), DataMember(Name:="DayOfTheWeek", EmitDefaultValue:=False)>
        Protected m_DayOfTheWeek As Byte

        ''' <summary>
        ''' TotalPaymentNumber and TotalPaid have a DataMember but no DataField, so they travel with
        ''' the object without a column name of their own, and their setters pass False as the last
        ''' argument to SetFieldValue.
        ''' </summary>
        <DataMember(Name:="TotalPaymentNumber", EmitDefaultValue:=False)>
        Protected m_TotalPaymentNumber As Integer

        <DataMember(Name:="TotalPaid", EmitDefaultValue:=False)>
        Protected m_TotalPaid As Integer

        <DataField("inside_adjuster_users_id", True), DataMember(Name:="InsideAdjusterUsersId", EmitDefaultValue:=False)>
        Protected m_InsideAdjusterUsersId As Integer

#End Region 'Member Variables

#Region " Methods "

#End Region 'Methods

#Region " Properties "

        ''' <summary>
        ''' The getter returns the field as is, so it can be Nothing on a new object, unlike
        ''' Contact's id getter, which creates the IdValue on first read.
        ''' </summary>
        Public Property ClaimScheduledPaymentCycleId() As IdValue
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimScheduledPaymentCycleId, value, "ClaimScheduledPaymentCycleId", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike most scalar setters here, this one passes False as the last argument to
        ''' SetFieldValue, as do the two totals and the collection setters.
        ''' </summary>
        Public Property ClaimScheduledPaymentCycleStatusId() As ClaimScheduledPaymentCycleStatus
            Get
                Return m_ClaimScheduledPaymentCycleStatusId
            End Get
            Set(value As ClaimScheduledPaymentCycleStatus)
                SetFieldValue(m_ClaimScheduledPaymentCycleStatusId, value, "ClaimScheduledPaymentCycleStatusId", False)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property ClaimTransactionCategoryId() As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionCategoryId, value, "ClaimTransactionCategoryId", True)
            End Set
        End Property

        Public Property ClaimTransactionTypeId() As Integer
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionTypeId, value, "ClaimTransactionTypeId", True)
            End Set
        End Property

        Public Property PayToTheOrderOf() As String
            Get
                Return m_PayToTheOrderOf
            End Get
            Set(value As String)
                SetFieldValue(m_PayToTheOrderOf, value, "PayToTheOrderOf", True)
            End Set
        End Property

        Public Property Remark() As String
            Get
                Return m_Remark
            End Get
            Set(value As String)
                SetFieldValue(m_Remark, value, "Remark", True)
            End Set
        End Property

        Public Property BenefitStart() As InsDateTime
            Get
                Return m_BenefitStart
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BenefitStart, value, "BenefitStart", True)
            End Set
        End Property

        Public Property BenefitEnd() As InsDateTime
            Get
                Return m_BenefitEnd
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BenefitEnd, value, "BenefitEnd", True)
            End Set
        End Property

        Public Property LumpSum() As Boolean
            Get
                Return m_LumpSum
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LumpSum, value, "LumpSum", True)
            End Set
        End Property

        Public Property ClaimTransactionBenefitTypeCodeId() As Integer
            Get
                Return m_ClaimTransactionBenefitTypeCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionBenefitTypeCodeId, value, "ClaimTransactionBenefitTypeCodeId", True)
            End Set
        End Property

        Public Property BenefitOffsetCodeId() As Integer
            Get
                Return m_BenefitOffsetCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BenefitOffsetCodeId, value, "BenefitOffsetCodeId", True)
            End Set
        End Property

        Public Property BenefitOffsetAmount() As Decimal
            Get
                Return m_BenefitOffsetAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BenefitOffsetAmount, value, "BenefitOffsetAmount", True)
            End Set
        End Property

        Public Property JurisdictionStateId() As Integer
            Get
                Return m_JurisdictionStateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_JurisdictionStateId, value, "JurisdictionStateId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        Public Property Weekly() As Boolean
            Get
                Return m_Weekly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Weekly, value, "Weekly", True)
            End Set
        End Property

        Public Property BiWeekly() As Boolean
            Get
                Return m_BiWeekly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BiWeekly, value, "BiWeekly", True)
            End Set
        End Property

        Public Property Monthly() As Boolean
            Get
                Return m_Monthly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Monthly, value, "Monthly", True)
            End Set
        End Property

        Public Property NoEndDate() As Boolean
            Get
                Return m_NoEndDate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NoEndDate, value, "NoEndDate", True)
            End Set
        End Property

        Public Property EndAfter() As Boolean
            Get
                Return m_EndAfter
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EndAfter, value, "EndAfter", True)
            End Set
        End Property

        Public Property OccurrenceNumber() As Integer
            Get
                Return m_OccurrenceNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_OccurrenceNumber, value, "OccurrenceNumber", True)
            End Set
        End Property

        Public Property EndBy() As Boolean
            Get
                Return m_EndBy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EndBy, value, "EndBy", True)
            End Set
        End Property

        Public Property FirstMonthlyDay() As Byte
            Get
                Return m_FirstMonthlyDay
            End Get
            Set(value As Byte)
                SetFieldValue(m_FirstMonthlyDay, value, "FirstMonthlyDay", True)
            End Set
        End Property

        Public Property SecondMonthlyDay() As Byte
            Get
                Return m_SecondMonthlyDay
            End Get
            Set(value As Byte)
                SetFieldValue(m_SecondMonthlyDay, value, "SecondMonthlyDay", True)
            End Set
        End Property

        Public Property DayOfTheWeek() As Byte
            Get
                Return m_DayOfTheWeek
            End Get
            Set(value As Byte)
                SetFieldValue(m_DayOfTheWeek, value, "DayOfTheWeek", True)
            End Set
        End Property

        <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
        Protected m_Transactions As InsCollection(Of Transaction.Transaction)
        ''' <summary>
        ''' Shadows hides any same-named member of InsTableObject, so code holding this object
        ''' through a base-class reference reaches the base member, not this property.
        ''' </summary>
        Public Shadows Property Transactions() As InsCollection(Of Transaction.Transaction)
            Get
                ' On first read an empty InsCollection is created and kept, so later reads return
                ' the same instance.
                If (m_Transactions Is Nothing) Then
                    m_Transactions = New InsCollection(Of Transaction.Transaction)
                End If
                Return m_Transactions
            End Get
            Set(ByVal value As InsCollection(Of Transaction.Transaction))
                ' Assigns directly rather than through SetFieldValue as the Payees and
                ' TransactionPTTOOLinks setters do, and accepts Nothing, which the getter replaces
                ' with a new empty collection on the next read.
                m_Transactions = value
            End Set
        End Property

        Public Property TotalPaymentNumber As Integer
            Get
                Return m_TotalPaymentNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_TotalPaymentNumber, value, "TotalPaymentNumber", False)
            End Set
        End Property

        Public Property TotalPaid As Integer
            Get
                Return m_TotalPaid
            End Get
            Set(value As Integer)
                SetFieldValue(m_TotalPaid, value, "TotalPaid", False)
            End Set
        End Property

        <DataMember(Name:="Payees", EmitDefaultValue:=False)>
        Protected m_Payees As InsCollection(Of Transaction.Payee)
        Public Shadows Property Payees() As InsCollection(Of Transaction.Payee)
            Get
                If (m_Payees Is Nothing) Then
                    m_Payees = New InsCollection(Of Transaction.Payee)
                End If
                Return m_Payees
            End Get
            Set(ByVal value As InsCollection(Of Transaction.Payee))
                ' Goes through SetFieldValue with False as the last argument; if the field ends up
                ' Nothing, the getter builds a fresh empty collection on the next read.
                SetFieldValue(m_Payees, value, "Payees", False)
            End Set
        End Property

        <DataMember(Name:="TransactionPTTOOLinks", EmitDefaultValue:=False)>
        Protected m_PTTOOLinks As InsCollection(Of TransactionPTTOOLink)
        ''' <summary>
        ''' Exposed as TransactionPTTOOLinks to match its DataMember name while the backing field is
        ''' m_PTTOOLinks; the first-read creation and Shadows work as for Transactions.
        ''' </summary>
        Public Shadows Property TransactionPTTOOLinks() As InsCollection(Of TransactionPTTOOLink)
            Get
                If (m_PTTOOLinks Is Nothing) Then
                    m_PTTOOLinks = New InsCollection(Of TransactionPTTOOLink)
                End If
                Return m_PTTOOLinks
            End Get
            Set(ByVal value As InsCollection(Of TransactionPTTOOLink))
                SetFieldValue(m_PTTOOLinks, value, "TransactionPTTOOLinks", False)
            End Set
        End Property

        ''' <summary>
        ''' Its DataField is the only one in this class with a second argument, True; the property
        ''' itself is a plain getter and a SetFieldValue setter.
        ''' </summary>
        Public Property InsideAdjusterUsersId() As Integer
            Get
                Return m_InsideAdjusterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_InsideAdjusterUsersId, value, "InsideAdjusterUsersId", True)
            End Set
        End Property

#End Region 'Properties

#Region " Event Procedures "

        ''' <summary>
        ''' Before writing, a PayToTheOrderOf or Remark that is Nothing, empty or whitespace, such
        ''' as " ", becomes Nothing so EmitDefaultValue False leaves it out, and empty start and end
        ''' dates are switched to their nothing state.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_PayToTheOrderOf) Then m_PayToTheOrderOf = Nothing
            If String.IsNullOrWhiteSpace(m_Remark) Then m_Remark = Nothing
            If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
            If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Restores the in-memory defaults straight after writing, so the object keeps working with
        ''' String.Empty strings and empty dates; a whitespace-only remark such as "  " is now ""
        ''' rather than its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_PayToTheOrderOf Is Nothing Then m_PayToTheOrderOf = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Because the constructor is skipped, strings missing from the input arrive as Nothing;
        ''' this sets them and the two dates back to empty, so a deserialized object holds the same
        ''' empty values that OnSerialized leaves.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_PayToTheOrderOf Is Nothing Then m_PayToTheOrderOf = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
        End Sub

#End Region 'Event Procedures


    End Class

#End Region

End Namespace
