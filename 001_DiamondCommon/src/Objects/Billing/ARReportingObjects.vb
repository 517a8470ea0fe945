' Defines three serializable billing record types: a payment processor event audit entry, and
' monthly accounts-receivable detail and status rows for a policy, keyed by year and month. Each
' class inherits InsTableObject and tags every field with a DataField column name and a DataMember
' contract name. Each field is exposed through a property whose setter passes the field, the new
' value and the property's own name to the inherited SetFieldValue. The classes share no state and
' never call one another. Only the audit class hooks into serialization, so that a blank
' Description is not sent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    ''' <summary>
    ''' The DataTable attribute lists paymentprocessoreventaudit_id in both its third and fourth
    ''' positions; that is the same column that backs PaymentProcessorEventAuditId.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("connection_company", "PaymentProcessorEventAudit", "paymentprocessoreventaudit_id", "paymentprocessoreventaudit_id")> _
    Public Class PaymentProcessorEventAudit
        Inherits InsTableObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' Every DataMember in these classes sets EmitDefaultValue to False. A field holding its
        ''' type's default (0 for Integer and Decimal, False for Boolean, Nothing for String) is
        ''' therefore left out of data-contract output, and the reader keeps that default because
        ''' the field is never assigned. For example, an audit id of 0 travels as an absent element
        ''' and arrives as 0.
        ''' </summary>
        <DataField("paymentprocessoreventaudit_id")> _
        <DataMember(Name:="PaymentProcessorEventAuditId", EmitDefaultValue:=False)> _
        Protected m_PaymentProcessorEventAuditId As Integer

        <DataField("paymentprocessoreventaudittype_id")> _
        <DataMember(Name:="PaymentProcessorEventAuditTypeId", EmitDefaultValue:=False)> _
        Protected m_PaymentProcessorEventAuditTypeId As Integer

        <DataField("client_id")> _
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Integer

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing, and the serialization callbacks at the end
        ''' of the class keep it that way outside the serialization window. An empty string is not a
        ''' default for EmitDefaultValue, so String.Empty alone would still be written.
        ''' </summary>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Unlike the other fields of this class, this DataField passes True as a second argument.
        ''' This class has no callback that replaces Nothing here, so a LoginName omitted on the
        ''' wire arrives as Nothing rather than String.Empty.
        ''' </summary>
        <DataField("login_name", True)> _
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String = String.Empty

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        <DataField("paymenttype_id")> _
        <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)> _
        Protected m_PaymentTypeId As Integer

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

#End Region

#Region " Class Property Declarations "
        ''' <summary>
        ''' Each setter passes its own property name as the third argument to SetFieldValue, and the
        ''' string matches the property name exactly.
        ''' </summary>
        Public Property PaymentProcessorEventAuditId() As Integer
            Get
                Return m_PaymentProcessorEventAuditId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PaymentProcessorEventAuditId, value, "PaymentProcessorEventAuditId", True)
            End Set
        End Property

        Public Property PaymentProcessorEventAuditTypeId() As Integer
            Get
                Return m_PaymentProcessorEventAuditTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PaymentProcessorEventAuditTypeId, value, "PaymentProcessorEventAuditTypeId", True)
            End Set
        End Property

        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClientId, value, "ClientId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_LoginName, value, "LoginName", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property PaymentTypeId() As Integer
            Get
                Return m_PaymentTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PaymentTypeId, value, "PaymentTypeId", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Runs before the record is written. A blank or whitespace-only Description becomes
        ''' Nothing so that, with EmitDefaultValue False, the member is omitted instead of being
        ''' sent as blank text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the Nothing set just before, so the live object again holds
        ''' String.Empty. The original whitespace is not put back: a Description of three spaces
        ''' reads as String.Empty once the object has been serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' The data-contract serializer builds the object without running the constructor or field
        ''' initializers, so an omitted Description would otherwise stay Nothing. This restores the
        ''' String.Empty the class starts with.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class
    ''' <summary>
    ''' Holds monthly accounts-receivable amounts for one policy. The DataTable attribute passes
    ''' Nothing as its third argument and then names policy_id, year and month, the columns behind
    ''' PolicyId, Year and Month.
    ''' </summary>
    <Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "BillingAcctReceivableMonthlyDetail", Nothing, "policy_id", "year", "month")> _
    Public Class AccountReceivableMonthlyDetail
        Inherits InsTableObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' Year and Month are plain Integers with no range check. A Month of 0 is omitted on
        ''' serialization and arrives as 0.
        ''' </summary>
        <DataField("year")> _
<DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As Integer

        <DataField("month")> _
<DataMember(Name:="Month", EmitDefaultValue:=False)> _
        Protected m_Month As Integer

        <DataField("policy_id")> _
<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Stored and sent on its own; nothing in this class derives it from Year and Month or
        ''' checks that the three agree.
        ''' </summary>
        <DataField("year_month_key")> _
<DataMember(Name:="YearMonthKey", EmitDefaultValue:=False)> _
        Protected m_YearMonthKey As Integer

        <DataField("billingchargescreditstype_id")> _
<DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingChargesCreditsTypeId As Integer

        <DataField("billingchargetypecategory_id")> _
<DataMember(Name:="BillingChargeTypeCategoryId", EmitDefaultValue:=False)> _
        Protected m_BillingChargeTypeCategoryId As Integer

        ''' <summary>
        ''' The paid, unpaid and waived amounts are stored separately, and no total is computed
        ''' here. A zero amount is omitted from serialized output and reads back as 0, so a receiver
        ''' cannot tell an absent PaidAmount from a PaidAmount of 0.
        ''' </summary>
        <DataField("paid_amt")> _
<DataMember(Name:="PaidAmount", EmitDefaultValue:=False)> _
        Protected m_PaidAmount As Decimal

        <DataField("unpaid_amt")> _
<DataMember(Name:="UnPaidAmount", EmitDefaultValue:=False)> _
        Protected m_UnPaidAmount As Decimal

        <DataField("waived_amt")> _
<DataMember(Name:="WaivedAmount", EmitDefaultValue:=False)> _
        Protected m_WaivedAmount As Decimal

        <DataField("renewal_ver")> _
<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Protected m_RenewalVer As Integer


#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

#End Region

#Region " Class Property Declarations "
        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Month() As Integer
            Get
                Return m_Month
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Month, value, "Month", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property YearMonthKey() As Integer
            Get
                Return m_YearMonthKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_YearMonthKey, value, "YearMonthKey", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

        Public Property BillingChargeTypeCategoryId() As Integer
            Get
                Return m_BillingChargeTypeCategoryId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_BillingChargeTypeCategoryId, value, "BillingChargeTypeCategoryId", True)
            End Set
        End Property

        Public Property PaidAmount() As Decimal
            Get
                Return m_PaidAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PaidAmount, value, "PaidAmount", True)
            End Set
        End Property

        Public Property UnPaidAmount() As Decimal
            Get
                Return m_UnPaidAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_UnPaidAmount, value, "UnPaidAmount", True)
            End Set
        End Property

        Public Property WaivedAmount() As Decimal
            Get
                Return m_WaivedAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_WaivedAmount, value, "WaivedAmount", True)
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

#End Region

    End Class
    ''' <summary>
    ''' Shares the Year, Month, PolicyId and YearMonthKey fields of AccountReceivableMonthlyDetail
    ''' and lists the same three columns in its DataTable attribute. It carries flags and a message
    ''' instead of amounts.
    ''' </summary>
    <Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "BillingAcctReceivableMonthlyDetailStatusInfo", Nothing, "policy_id", "year", "month")> _
    Public Class AccountReceivableMonthlyDetailStatus
        Inherits InsTableObject

#Region " Class Member Declarations "
        <DataField("year")> _
<DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As Integer

        <DataField("month")> _
<DataMember(Name:="Month", EmitDefaultValue:=False)> _
        Protected m_Month As Integer

        <DataField("policy_id")> _
<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("year_month_key")> _
<DataMember(Name:="YearMonthKey", EmitDefaultValue:=False)> _
        Protected m_YearMonthKey As Integer

        ''' <summary>
        ''' Both Boolean flags are omitted from serialized output while False and read back as
        ''' False.
        ''' </summary>
        <DataField("billingacctreceivablemonthlystatus_id")> _
<DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean

        <DataField("overridden_ar_validation")> _
<DataMember(Name:="OverridenARValidation", EmitDefaultValue:=False)> _
        Protected m_OverridenARValidation As Boolean

        ''' <summary>
        ''' Has no initializer and no serialization callback, so it is Nothing until set. An unset
        ''' message is omitted from output and arrives as Nothing, unlike the audit Description.
        ''' </summary>
        <DataField("validation_message")> _
<DataMember(Name:="ValidationMessage", EmitDefaultValue:=False)> _
        Protected m_ValidationMessage As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

#End Region

#Region " Class Property Declarations "
        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Month() As Integer
            Get
                Return m_Month
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_Month, value, "Month", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property YearMonthKey() As Integer
            Get
                Return m_YearMonthKey
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_YearMonthKey, value, "YearMonthKey", True)
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property OverridenARValidation() As Boolean
            Get
                Return m_OverridenARValidation
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_OverridenARValidation, value, "OverridenARValidation", True)
            End Set
        End Property

        Public Property ValidationMessage() As String
            Get
                Return m_ValidationMessage
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ValidationMessage, value, "ValidationMessage", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
