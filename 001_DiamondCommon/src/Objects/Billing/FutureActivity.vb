' Maps a row of the vBilling_FutureActivity view: a future amount for a policy, together with the
' transaction date, due date, description and the installment, notice and charge or credit type
' numbers of the base transaction that produced it. Setters go through the inherited SetFieldValue
' with the property name. The three serialization callbacks apply one rule to both strings and
' InsDateTime fields. Blank or empty values become Nothing before writing so they are omitted, and
' Nothing is turned back into the empty form after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' Class to map the results of vBilling_FutureActivity view
    ''' </summary>
    <Serializable()> _
    Public Class FutureActivity
        Inherits InsObject

#Region " Property Field Declarations "

        ''' <summary>
        ''' Every DataField in this class passes True as a second argument, unlike most fields of
        ''' the other billing classes here.
        ''' </summary>
        <DataField("policy_id", True)>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' TranDate of base tran
        ''' </summary>
        <DataField("tran_date", True)>
        <DataMember(Name:="TranDate", EmitDefaultValue:=False)>
        Protected m_TranDate As InsDateTime

        ''' <summary>
        ''' DueDate of base tran
        ''' </summary>
        <DataField("due_date", True)>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Protected m_DueDate As InsDateTime

        ''' <summary>
        ''' Policy number is either billingaccount or policyimage
        ''' </summary>
        <DataField("current_policy", True)>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Protected m_CurrentPolicy As String = String.Empty

        ''' <summary>
        ''' Future Amount
        ''' </summary>
        <DataField("amount", True)>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        ''' <summary>
        ''' Description of the base transaction that generated future activity
        ''' </summary>
        <DataField("dscr", True)>
        <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
        Protected m_Dscr As String = String.Empty

        ''' <summary>
        ''' These are integer columns with EmitDefaultValue False, so a 0 installment or notice
        ''' number is left out when serialized and reads back as 0. After a round trip, 0 and a
        ''' missing value look the same.
        ''' </summary>
        <DataField("billinginstallment_num", True)>
        <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)>
        Protected m_BillingInstallmentNum As Integer

        <DataField("billingfuturenotice_num", True)>
        <DataMember(Name:="BillingFutureNoticeNum", EmitDefaultValue:=False)>
        Protected m_BillingFutureNoticeNum As Integer

        <DataField("billingchargescreditstype_id", True)>
        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
        Protected m_BillingChargesCreditsTypeId As Integer

        <DataField("billingnoticetype_id", True)>
        <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)>
        Protected m_BillingNoticeTypeId As Integer

#End Region 'Property Field Declarations

#Region " Property Definitions "

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The date fields have no initializer, so they start in the InsDateTime default state. The
        ''' callbacks move them between its empty and nothing states.
        ''' </summary>
        Public Property TranDate As InsDateTime
            Get
                Return m_TranDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TranDate, value, "TranDate", True)
            End Set
        End Property

        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        Public Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CurrentPolicy, value, "CurrentPolicy", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                ' A Decimal with EmitDefaultValue False, so an amount of 0 is omitted from the
                ' serialized payload.
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Dscr, value, "Dscr", True)
            End Set
        End Property

        Public Property BillingInstallmentNum As Integer
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
            End Set
        End Property

        Public Property BillingFutureNoticeNum As Integer
            Get
                Return m_BillingFutureNoticeNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingFutureNoticeNum, value, "BillingFutureNoticeNum", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

        Public Property BillingNoticeTypeId As Integer
            Get
                Return m_BillingNoticeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingNoticeTypeId, value, "BillingNoticeTypeId", True)
            End Set
        End Property

#End Region 'Property Definitions

#Region "Serialization methods"

        ''' <summary>
        ''' Runs before serialization. Strings that are empty or whitespace only become Nothing, so
        ''' a description of two spaces is dropped from the output rather than written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'turn empty string to nothing string for string fields
            If String.IsNullOrWhiteSpace(Me.m_CurrentPolicy) Then Me.m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Dscr) Then Me.m_Dscr = Nothing
            'turn empty Date to nothing Date for Date fields
            If m_TranDate.IsEmpty Then m_TranDate.SetToNothing()
            ' An InsDateTime that reports IsEmpty is switched to its nothing state with
            ' SetToNothing, which is the date counterpart of the string step above. TranDate on
            ' the line before is handled the same way.
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after serialization and restores the empty forms, so the object keeps String.Empty
        ''' and empty dates in memory. Whitespace-only text does not come back; only String.Empty
        ''' does.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'turn nothing string to emty string for string fields
            If m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
            If m_Dscr Is Nothing Then Me.m_Dscr = String.Empty
            'turn nothing Date to emty Date for Date fields
            If m_TranDate.IsNothing Then m_TranDate.SetToEmpty()
            ' Dates left in the nothing state by the step before serializing return to empty here,
            ' and a date that was already nothing before serialization started also ends up empty.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after deserialization. Members absent from the payload arrive in their nothing or
        ''' Nothing state and are set to the empty forms, matching what the serializing callbacks
        ''' leave behind.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'turn nothing string to emty string for string fields
            If m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
            ' Any new string or InsDateTime field needs matching lines in all three callbacks.
            If m_Dscr Is Nothing Then Me.m_Dscr = String.Empty
            'turn nothing Date to emty Date for Date fields
            If m_TranDate.IsNothing Then m_TranDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

#End Region 'Serialization methods

    End Class

End Namespace
