' Holds one invoice's values (billing account, invoice number, outstanding amount, due date, next
' activity, pay plan, policy, printed flag) and turns them into display strings.
' CurrentActivitySummary, NextActivitySummary and MostRecentPaymentSummary are rebuilt on each
' read from the stored fields and from the Payments collection. Payments is created lazily and is
' not a data member. SetNextActivity replaces the three next-activity fields together. The
' serialization callbacks drop blank strings from the output and put empty strings back in memory
' after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.ClientInformation

    ''' <summary>
    ''' Represents an invoice.
    ''' </summary>
    ''' <remarks>This object is a simulated view for storing invoice data, vs. the actual Invoice object.</remarks>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class InvoiceView
        Inherits InsObject

        ''' <summary>
        ''' Only PayPlanDescription and PolicyNumber start empty; NextActivityDescription stays
        ''' Nothing until SetNextActivity or a serialization callback assigns it.
        ''' </summary>
        Public Sub New()
            m_PayPlanDescription = String.Empty
            m_PolicyNumber = String.Empty
        End Sub

        <DataField("billingaccount_id")>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Private m_BillingAccountId As Integer
        Public ReadOnly Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
        End Property

        <DataField("billinginvoice_num")>
        <DataMember(Name:="BillingInvoiceNumber", EmitDefaultValue:=False)>
        Private m_BillingInvoiceNumber As Integer
        Public ReadOnly Property BillingInvoiceNumber As Integer
            Get
                Return m_BillingInvoiceNumber
            End Get
        End Property

        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer
        Public ReadOnly Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
        End Property

        Public ReadOnly Property CurrentActivitySummary As String
            Get
                ' Shows the balance line when DueDate passes IsValid or the outstanding amount is
                ' above zero. For example, 125.50 outstanding prints in the current culture's
                ' currency format with two decimals, followed by the short date. A valid date with
                ' a zero balance still prints a zero amount due, and a positive balance with an
                ' unset date still prints that date.
                If DueDate.IsValid() OrElse (CDbl(CurrentOutstandingAmount) > 0) Then
                    Return $"{CurrentOutstandingAmount.ToString("C2")} due on {DueDate.ToShortDateString()}"
                Else
                    Return "No activity"
                End If
            End Get
        End Property

        <DataField("current_outstanding_amount")>
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)>
        Private m_CurrentOutstandingAmount As Decimal
        Public ReadOnly Property CurrentOutstandingAmount As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
        End Property

        <DataField("due_date")>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Private m_DueDate As Date
        Public ReadOnly Property DueDate As Date
            Get
                Return m_DueDate
            End Get
        End Property
        Public ReadOnly Property MostRecentPaymentSummary As String
            Get
                ' Reports the first element of Payments, so which payment appears depends on the
                ' order payments were added; an empty collection gives the fixed text.
                If Payments.SafeCount() > 0 Then
                    Dim payment = Payments.First()
                    Return $"{payment.Amount.ToString("C2")} paid on {payment.CheckDate.ToShortDateString()}"
                Else
                    Return "No recent payment"
                End If
            End Get
        End Property
        <DataField("next_activity_amount")>
        <DataMember(Name:="NextActivityAmount", EmitDefaultValue:=False)>
        Private m_NextActivityAmount As Decimal
        Public ReadOnly Property NextActivityAmount As Decimal
            Get
                Return m_NextActivityAmount
            End Get
        End Property

        <DataField("next_activity_date")>
        <DataMember(Name:="NextActivityDate", EmitDefaultValue:=False)>
        Private m_NextActivityDate As Date
        Public ReadOnly Property NextActivityDate As Date
            Get
                Return m_NextActivityDate
            End Get
        End Property

        <DataField("next_activity_description")>
        <DataMember(Name:="NextActivityDescription", EmitDefaultValue:=False)>
        Private m_NextActivityDescription As String
        Public ReadOnly Property NextActivityDescription As String
            Get
                Return m_NextActivityDescription
            End Get
        End Property

        Public ReadOnly Property NextActivitySummary As String
            Get
                ' The test reduces to: NextActivityDate passes IsValid, or the description is
                ' non-empty and not "NONE" in any letter case, or the amount is above zero. The
                ' length check comes first, so an empty description short-circuits before
                ' ToUpperInvariant is called.
                If Not (Not NextActivityDate.IsValid() AndAlso (NextActivityDescription.SafeLength() <= 0 OrElse
                   NextActivityDescription.ToUpperInvariant() = "NONE")) OrElse NextActivityAmount > 0 Then
                    ' Joins the trimmed description, then " for" plus the amount in N2 (no
                    ' currency symbol) only when it is positive, then the short date. For example,
                    ' "Cancel " with 50 gives "Cancel for 50.00 on " plus the date, and a Nothing
                    ' description adds nothing through ?.
                    Return $"{NextActivityDescription?.Trim()}{If(NextActivityAmount > 0, $" for {NextActivityAmount.ToString("N2")}", String.Empty)} on {NextActivityDate.ToShortDateString()}"
                Else
                    Return "No activity"
                End If
            End Get
        End Property

        ''' <summary>
        ''' Carries no DataMember attribute, so payments are not part of the data contract; the
        ''' getter creates the collection on first use, so callers never get Nothing.
        ''' </summary>
        Private m_Payments As InsCollection(Of PaymentView)
        Public ReadOnly Property Payments As InsCollection(Of PaymentView)
            Get
                If m_Payments Is Nothing Then m_Payments = New InsCollection(Of PaymentView)(False)
                Return m_Payments
            End Get
        End Property

        <DataField("pay_plan_description")>
        <DataMember(Name:="PayPlanDescription", EmitDefaultValue:=False)>
        Private m_PayPlanDescription As String
        Public ReadOnly Property PayPlanDescription As String
            Get
                Return m_PayPlanDescription
            End Get
        End Property

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        ''' <summary>
        ''' A False value is omitted on serialization and reads back as False, the type default.
        ''' </summary>
        <DataField("printed")>
        <DataMember(Name:="Printed", EmitDefaultValue:=False)>
        Private m_Printed As Boolean
        Public ReadOnly Property Printed As Boolean
            Get
                Return m_Printed
            End Get
        End Property

        Public Sub SetNextActivity(ByVal activityAmount As Decimal, ByVal activityDate As Date,
                                   ByVal activityDescription As String)
            ' Overwrites all three values without checks. A zero amount, a date failing IsValid
            ' and a "NONE" description make NextActivitySummary return "No activity".
            m_NextActivityAmount = activityAmount
            m_NextActivityDate = activityDate
            m_NextActivityDescription = activityDescription
        End Sub

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only strings become Nothing so EmitDefaultValue False omits
            ' them; this changes the live instance while serialization runs.
            If String.IsNullOrWhiteSpace(m_NextActivityDescription) Then m_NextActivityDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PayPlanDescription) Then m_PayPlanDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts empty strings back after writing, so a whitespace-only description ends up
            ' empty rather than keeping its spaces.
            If m_NextActivityDescription Is Nothing Then m_NextActivityDescription = String.Empty
            If m_PayPlanDescription Is Nothing Then m_PayPlanDescription = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization skips the constructor, so any string member missing from the input
            ' arrives as Nothing and is reset to empty here.
            If m_NextActivityDescription Is Nothing Then m_NextActivityDescription = String.Empty
            If m_PayPlanDescription Is Nothing Then m_PayPlanDescription = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

    End Class

End Namespace
