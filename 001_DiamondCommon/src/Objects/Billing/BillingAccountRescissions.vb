' Carries a policy's cancellation and rescission billing values: option codes, notice and day
' counts, total cash, outstanding and minimum amounts, a written-premium difference, and the roll,
' carry and cancel dates. It inherits InsPolicyObject and exposes each private field through a
' property whose setter passes the field, the value and the property name to SetFieldValue. No
' method here computes or checks anything, so every relation between the amounts, counts and dates
' is left to the code that fills and reads the object. Option Strict On is set, so assignments to
' these typed fields need explicit conversions.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    ''' <summary>
    ''' Serializable and data-contract bound, but it has no DataTable attribute. Every field passes
    ''' True as the second DataField argument.
    ''' </summary>
    <Serializable()> _
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingAccountRescissions
        Inherits InsPolicyObject

#Region "Member Variables"
        ''' <summary>
        ''' These fields are Private rather than Protected as in the other billing objects, so
        ''' derived types must go through the properties and therefore through SetFieldValue.
        ''' </summary>
        <DataField("cancel_for_total_outstanding", True)> _
        <DataMember(Name:="CancelForTotalOutstanding", EmitDefaultValue:=False)> _
        Private m_CancelForTotalOutstanding As Boolean

        <DataField("apply_payment_to_premium_first", True)> _
        <DataMember(Name:="ApplyPaymentToPremiumFirst", EmitDefaultValue:=False)> _
        Private m_ApplyPaymentToPremiumFirst As Boolean

        ''' <summary>
        ''' The decimal amounts are independent values, and nothing here checks one against another.
        ''' Any amount of 0 is omitted from serialized output and reads back as 0.
        ''' </summary>
        <DataField("totalcash", True)> _
        <DataMember(Name:="TotalCash", EmitDefaultValue:=False)> _
        Private m_TotalCash As Decimal

        <DataField("current_premium_outstanding", True)> _
        <DataMember(Name:="CurrentPremiumOutstanding", EmitDefaultValue:=False)> _
        Private m_CurrentPremiumOutstanding As Decimal

        <DataField("current_outstanding_amount", True)> _
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
        Private m_CurrentOutstandingAmount As Decimal

        <DataField("minimuminvoiceamount", True)> _
        <DataMember(Name:="MinimumInvoiceAmount", EmitDefaultValue:=False)> _
        Private m_MinimumInvoiceAmount As Decimal

        <DataField("minimumcancelbalance", True)> _
        <DataMember(Name:="MinimumCancelBalance", EmitDefaultValue:=False)> _
        Private m_MinimumCancelBalance As Decimal

        ''' <summary>
        ''' The contract name follows the property name while the column is
        ''' premium_diff_chg_written. Renaming the property changes neither attribute.
        ''' </summary>
        <DataField("premium_diff_chg_written", True)> _
        <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)> _
        Private m_DifferenceChangeInWrittenPremium As Decimal

        ''' <summary>
        ''' Contract name NextInvoiceRollDate maps to the roll_date column. The InsDateTime fields
        ''' have no initializer, so they hold their type's default until set.
        ''' </summary>
        <DataField("roll_date", True)> _
        <DataMember(Name:="NextInvoiceRollDate", EmitDefaultValue:=False)> _
        Private m_NextInvoiceRollDate As InsDateTime

        ''' <summary>
        ''' Serialized under the name Legal rather than LegalCancelNotice, and stored under column
        ''' LegalCancelNotice. Data-contract clients see only the short name, so changing it changes
        ''' what they must send and read.
        ''' </summary>
        <DataField("LegalCancelNotice", True)> _
       <DataMember(Name:="Legal", EmitDefaultValue:=False)> _
        Private m_LegalCancelNotice As Integer

        ''' <summary>
        ''' The notice and day counts are plain Integers with no range check. A count of 0 is
        ''' omitted from serialized output and arrives as 0.
        ''' </summary>
        <DataField("legalnoticedays", True)> _
        <DataMember(Name:="LegalNoticeDays", EmitDefaultValue:=False)> _
        Private m_LegalNoticeDays As Integer

        <DataField("remindernotice", True)> _
        <DataMember(Name:="ReminderNotice", EmitDefaultValue:=False)> _
        Private m_ReminderNotice As Integer

        ''' <summary>
        ''' The option values are kept as raw Integers, with no enumeration or validation in this
        ''' class.
        ''' </summary>
        <DataField("rescissionoption", True)> _
        <DataMember(Name:="RescissionOption", EmitDefaultValue:=False)> _
        Private m_RescissionOption As Integer

        <DataField("rescissiondays", True)> _
        <DataMember(Name:="RescissionDays", EmitDefaultValue:=False)> _
        Private m_RescissionDays As Integer

        <DataField("canceloption", True)> _
        <DataMember(Name:="CancelOption", EmitDefaultValue:=False)> _
        Private m_CancelOption As Integer

        ''' <summary>
        ''' The carry and cancel dates are set independently of RescissionDays and LegalNoticeDays;
        ''' no date arithmetic happens here.
        ''' </summary>
        <DataField("carry_date", True)> _
        <DataMember(Name:="CarryDate", EmitDefaultValue:=False)> _
        Private m_CarryDate As InsDateTime

        <DataField("cancel_date", True)> _
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
          Private m_CancelDate As InsDateTime

#End Region

#Region "Constructors"
        ''' <summary>
        ''' Leaves every field at its type's default. The data-contract serializer skips this
        ''' constructor on deserialization, so members omitted as defaults come back as those same
        ''' defaults.
        ''' </summary>
        Public Sub New()

        End Sub
#End Region


#Region "Class Property Declarations"
        Public Property CancelForTotalOutstanding() As Boolean
            Get
                Return m_CancelForTotalOutstanding
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_CancelForTotalOutstanding, Value, "CancelForTotalOutstanding", True)
            End Set
        End Property

        Public Property ApplyPaymentToPremiumFirst() As Boolean
            Get
                Return m_ApplyPaymentToPremiumFirst
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_ApplyPaymentToPremiumFirst, Value, "ApplyPaymentToPremiumFirst", True)
            End Set
        End Property

        Public Property TotalCash() As Decimal
            Get
                Return m_TotalCash
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_TotalCash, Value, "TotalCash", True)
            End Set
        End Property

        Public Property CurrentPremiumOutstanding() As Decimal
            Get
                Return m_CurrentPremiumOutstanding
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_CurrentPremiumOutstanding, Value, "CurrentPremiumOutstanding", True)
            End Set
        End Property

        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, Value, "CurrentOutstandingAmount", True)
            End Set
        End Property

        Public Property MinimumInvoiceAmount() As Decimal
            Get
                Return m_MinimumInvoiceAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_MinimumInvoiceAmount, Value, "MinimumInvoiceAmount", True)
            End Set
        End Property

        Public Property MinimumCancelBalance() As Decimal
            Get
                Return m_MinimumCancelBalance
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_MinimumCancelBalance, Value, "MinimumCancelBalance", True)
            End Set
        End Property

        Public Property DifferenceChangeInWrittenPremium() As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DifferenceChangeInWrittenPremium, Value, "DifferenceChangeInWrittenPremium", True)
            End Set
        End Property

        Public Property NextInvoiceRollDate() As InsDateTime
            Get
                Return m_NextInvoiceRollDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_NextInvoiceRollDate, Value, "NextInvoiceRollDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Passes LegalCancelNotice to SetFieldValue even though the contract member is named
        ''' Legal.
        ''' </summary>
        Public Property LegalCancelNotice() As Integer
            Get
                Return m_LegalCancelNotice
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LegalCancelNotice, Value, "LegalCancelNotice", True)
            End Set
        End Property

        Public Property LegalNoticeDays() As Integer
            Get
                Return m_LegalNoticeDays
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LegalNoticeDays, Value, "LegalNoticeDays", True)
            End Set
        End Property

        Public Property ReminderNotice() As Integer
            Get
                Return m_ReminderNotice
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ReminderNotice, Value, "ReminderNotice", True)
            End Set
        End Property

        Public Property RescissionOption() As Integer
            Get
                Return m_RescissionOption
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_RescissionOption, Value, "RescissionOption", True)
            End Set
        End Property

        Public Property RescissionDays() As Integer
            Get
                Return m_RescissionDays
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_RescissionDays, Value, "RescissionDays", True)
            End Set
        End Property

        Public Property CancelOption() As Integer
            Get
                Return m_CancelOption
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CancelOption, Value, "CancelOption", True)
            End Set
        End Property

        Public Property CarryDate() As InsDateTime
            Get
                Return m_CarryDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_CarryDate, Value, "CarryDate", True)
            End Set
        End Property

        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_CancelDate, Value, "CancelDate", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
