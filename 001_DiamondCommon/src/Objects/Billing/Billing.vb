' Defines the serializable billing data objects: a billing notice mapped to a database table, a
' policy image notice, installment and tax rate records, refund check and validation data, and a
' short billing preview. Every property reads its backing field directly and writes through the
' inherited SetFieldValue. Each field marked DataMember travels through the data contract
' serializer. The OnSerializing, OnSerialized and OnDeserialized hooks work as a set: empty dates
' and blank strings go to the Nothing state just before writing, are put back to the empty form
' right after writing, and arrive in the empty form after reading. RefundCheckData and
' ShortBillingPreview also expose their child collections through a lazily built Children
' registry.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

''' <summary>
''' Having both DataContract and Serializable lets the class go through the data contract
''' serializer, which sees only DataMember fields, and through classic serialization, which sees
''' every field. The DataTable attribute names the BillingNotice table together with policy_id and
''' billingnotice_num, the same column names that PolicyId and BillingNoticeNum map below.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), [Serializable]> _
<DataTable("Connection_Company", "BillingNotice", "", "policy_id", "billingnotice_num")> _
Public Class Notice
    Inherits InsTableObject
    Implements Interfaces.IStatusCode

#Region " Private Variables "

    ''' <summary>
    ''' Protected, unlike most fields here, and mapped to policy_id, the first key column named in
    ''' the DataTable attribute.
    ''' </summary>
    <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
    <DataField("policyimage_num")> <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
    <DataField("printprocess_id")> <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> Private m_PrintProcessId As Integer
    <DataField("billingactivityorder")> <DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)> Private m_BillingActivityOrder As Integer
    ''' <summary>
    ''' Mapped to billingnotice_num, the second key column named in the DataTable attribute, so
    ''' PolicyId and this value together locate a row.
    ''' </summary>
    <DataField("billingnotice_num")> <DataMember(Name:="BillingNoticeNum", EmitDefaultValue:=False)> Private m_BillingNoticeNum As Integer
    <DataField("billingnoticetype_id")> <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)> Private m_BillingNoticeTypeId As Integer
    ''' <summary>
    ''' With EmitDefaultValue set to False, a False value is left out of the stream and still reads
    ''' back as False, so omitting it loses nothing.
    ''' </summary>
    <DataField("printed")> <DataMember(Name:="Printed", EmitDefaultValue:=False)> Private m_Printed As Boolean
    <DataField("recalled")> <DataMember(Name:="Recalled", EmitDefaultValue:=False)> Private m_Recalled As Boolean
    ''' <summary>
    ''' The four InsDateTime fields in Notice are all listed in each of the three serialization
    ''' hooks; a new date field needs adding to all three or it skips the empty and Nothing
    ''' conversion.
    ''' </summary>
    <DataField("request_date")> <DataMember(Name:="RequestDate", EmitDefaultValue:=False)> Private m_RequestDate As InsDateTime
    <DataField("print_date")> <DataMember(Name:="PrintDate", EmitDefaultValue:=False)> Private m_PrintDate As InsDateTime
    <DataField("recall_date")> <DataMember(Name:="RecallDate", EmitDefaultValue:=False)> Private m_RecallDate As InsDateTime
    <DataField("users_id")> <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
    <DataField("billinggroupingreason_id")> <DataMember(Name:="BillingGroupingReasonId", EmitDefaultValue:=False)> Private m_BillingGroupingReasonId As Integer
    <DataField("billinggrouping_num")> <DataMember(Name:="BillingGroupingNum", EmitDefaultValue:=False)> Private m_BillingGroupingNum As Integer
    ''' <summary>
    ''' Carries no DataField attribute, so unlike its neighbours it has no column mapping here and
    ''' travels only through the data contract.
    ''' </summary>
    <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_StatusCode As Integer
    <DataField("prior_cancel_date")> <DataMember(Name:="PriorCancelDate", EmitDefaultValue:=False)> Private m_PriorCancelDate As InsDateTime
    ''' <summary>
    ''' A zero amount is omitted on write because of EmitDefaultValue False and comes back as 0D,
    ''' the Decimal default.
    ''' </summary>
    <DataField("billingnotice_amount")> <DataMember(Name:="BillingNoticeAmount", EmitDefaultValue:=False)> Protected m_BillingNoticeAmount As Decimal
    ''' <summary>
    ''' The only field in Notice whose DataField carries a second True argument, the same flag every
    ''' mapped field of PolicyImageNotice and ShortBillingPreview carries.
    ''' </summary>
    <DataField("billinginvoicedata_num", True)> <DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)> Protected m_BillingInvoiceDataNum As Integer

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Every setter in the file passes the property's own name as a string to SetFieldValue; keep
    ''' that string equal to the property name when renaming, since nothing else ties the call to
    ''' the property.
    ''' </summary>
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
        End Set
    End Property

    Public Property PrintProcessId() As Integer
        Get
            Return m_PrintProcessId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PrintProcessId, Value, "PrintProcessId", True)
        End Set
    End Property

    Public Property BillingActivityOrder() As Integer
        Get
            Return m_BillingActivityOrder
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BillingActivityOrder, Value, "BillingActivityOrder", True)
        End Set
    End Property

    Public Property BillingNoticeNum() As Integer
        Get
            Return m_BillingNoticeNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BillingNoticeNum, Value, "BillingNoticeNum", True)
        End Set
    End Property

    Public Property BillingNoticeTypeId() As Integer
        Get
            Return m_BillingNoticeTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BillingNoticeTypeId, Value, "BillingNoticeTypeId", True)
        End Set
    End Property

    Public Property Printed() As Boolean
        Get
            Return m_Printed
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_Printed, Value, "Printed", True)
        End Set
    End Property

    Public Property Recalled() As Boolean
        Get
            Return m_Recalled
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_Recalled, Value, "Recalled", True)
        End Set
    End Property

    Public Property RequestDate() As InsDateTime
        Get
            Return m_RequestDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_RequestDate, Value, "RequestDate", True)
        End Set
    End Property

    Public Property PrintDate() As InsDateTime
        Get
            Return m_PrintDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_PrintDate, Value, "PrintDate", True)
        End Set
    End Property

    Public Property RecallDate() As InsDateTime
        Get
            Return m_RecallDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_RecallDate, Value, "RecallDate", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property BillingGroupingReasonId() As Integer
        Get
            Return m_BillingGroupingReasonId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BillingGroupingReasonId, Value, "BillingGroupingReasonId", True)
        End Set
    End Property

    Public Property BillingGroupingNum() As Integer
        Get
            Return m_BillingGroupingNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BillingGroupingNum, Value, "BillingGroupingNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Implements IStatusCode.StatusCode, so code that holds the object through that interface
    ''' reads and writes this same m_StatusCode field.
    ''' </summary>
    Public Property StatusCode() As Integer Implements Interfaces.IStatusCode.StatusCode
        Get
            Return m_StatusCode
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_StatusCode, Value, "StatusCode", True)
        End Set
    End Property

    Public Property PriorCancelDate() As InsDateTime
        Get
            Return m_PriorCancelDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_PriorCancelDate, Value, "PriorCancelDate", True)
        End Set
    End Property

    Public Property BillingNoticeAmount() As Decimal
        Get
            Return m_BillingNoticeAmount
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_BillingNoticeAmount, value, "BillingNoticeAmount", True)
        End Set
    End Property

    Public Property BillingInvoiceDataNum() As Integer
        Get
            Return m_BillingInvoiceDataNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_BillingInvoiceDataNum, value, "BillingInvoiceDataNum", True)
        End Set
    End Property


#End Region

#Region " Serialization "

    ''' <summary>
    ''' Runs just before writing: each date that reports IsEmpty is switched to the Nothing state so
    ''' the serializer sees that form instead of the empty one.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If m_RequestDate.IsEmpty Then m_RequestDate.SetToNothing()
        If m_PrintDate.IsEmpty Then m_PrintDate.SetToNothing()
        If m_RecallDate.IsEmpty Then m_RecallDate.SetToNothing()
        If m_PriorCancelDate.IsEmpty Then m_PriorCancelDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs just after writing and reverses the step above, so the live object keeps the empty form
    ''' and callers never see the temporary Nothing state.
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_RequestDate.IsNothing Then m_RequestDate.SetToEmpty()
        If m_PrintDate.IsNothing Then m_PrintDate.SetToEmpty()
        If m_RecallDate.IsNothing Then m_RecallDate.SetToEmpty()
        If m_PriorCancelDate.IsNothing Then m_PriorCancelDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Runs after reading: any date that arrived in the Nothing state is set to empty, matching
    ''' what OnSerialized leaves on the sending side.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_RequestDate.IsNothing Then m_RequestDate.SetToEmpty()
        If m_PrintDate.IsNothing Then m_PrintDate.SetToEmpty()
        If m_RecallDate.IsNothing Then m_RecallDate.SetToEmpty()
        If m_PriorCancelDate.IsNothing Then m_PriorCancelDate.SetToEmpty()
    End Sub

#End Region

End Class


''' <summary>
''' No DataTable attribute here, yet every field carries a DataField column name with the True flag;
''' the base is InsPolicyObject rather than InsTableObject.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), [Serializable]> _
Public Class PolicyImageNotice
    Inherits InsPolicyObject

#Region " Private Variables "

    <DataField("teff_date", True)> <DataMember(Name:="TEffDate", EmitDefaultValue:=False)> Private m_TEffDate As InsDateTime
    <DataField("renewal_ver", True)> <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Private m_RenewalVer As Integer
    <DataField("policystatuscode_id", True)> <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Private m_PolicyStatusCodeId As Integer
    <DataField("transtype_id", True)> <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As Integer
    <DataField("dscr", True)> <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
    <DataField("transreasoncategory_id", True)> <DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)> Private m_TransReasonCategoryId As Integer
    <DataField("useprevprem", True)> <DataMember(Name:="UsePrevPrem", EmitDefaultValue:=False)> Private m_UsePrevPrem As Boolean
    <DataField("reappliedfromimage_num", True)> <DataMember(Name:="ReappliedFromImageNum", EmitDefaultValue:=False)> Private m_ReappliedFromImageNum As Integer

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Starts Description as String.Empty so the getter returns an empty string, not Nothing,
    ''' before anything is assigned.
    ''' </summary>
    Public Sub New()
        m_Description = String.Empty
    End Sub

#End Region

#Region " Public Properties "

    Public Property TEffDate() As InsDateTime
        Get
            Return m_TEffDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_TEffDate, Value, "TEffDate", True)
        End Set
    End Property

    Public Property RenewalVer() As Integer
        Get
            Return m_RenewalVer
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
        End Set
    End Property

    Public Property PolicyStatusCodeId() As Integer
        Get
            Return m_PolicyStatusCodeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PolicyStatusCodeId, Value, "PolicyStatusCodeId", True)
        End Set
    End Property

    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_TransTypeId, Value, "TransTypeId", True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_Description, Value, "Description", True)
        End Set
    End Property

    Public Property TransReasonCategoryId() As Integer
        Get
            Return m_TransReasonCategoryId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_TransReasonCategoryId, Value, "TransReasonCategoryId", True)
        End Set
    End Property

    Public Property UsePrevPrem() As Boolean
        Get
            Return m_UsePrevPrem
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_UsePrevPrem, Value, "UsePrevPrem", True)
        End Set
    End Property

    Public Property ReappliedFromImageNum() As Integer
        Get
            Return m_ReappliedFromImageNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ReappliedFromImageNum, Value, "ReappliedFromImageNum", True)
        End Set
    End Property

#End Region

#Region " Serialization "

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A Description that is Nothing, empty or whitespace only becomes Nothing, which the
        ' serializer omits because EmitDefaultValue is False; for example "   " is written as
        ' nothing at all.
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If m_TEffDate.IsEmpty Then m_TEffDate.SetToNothing()
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Puts back String.Empty after writing; a whitespace-only value such as "   " therefore
        ' ends up as String.Empty on the live object, not as its former spaces.
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_TEffDate.IsNothing Then m_TEffDate.SetToEmpty()
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' An omitted Description arrives as Nothing and is turned into String.Empty, matching the
        ' value the constructor sets.
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_TEffDate.IsNothing Then m_TEffDate.SetToEmpty()
    End Sub

#End Region

End Class


''' <summary>
''' Contract-only class with no DataField attributes, so its three type and number fields carry no
''' column mapping and travel only through the data contract.
''' </summary>
<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class PremiumInstallment
    Inherits InsObject

#Region " Private Variables "

    <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)> Protected m_BillingInstallmentNum As Integer
    <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
    <DataMember(Name:="SpreadChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_SpreadChargesCreditsTypeId As Integer

#End Region

#Region " Public Properties "

    Public Property BillingInstallmentNum As Integer
        Get
            Return m_BillingInstallmentNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
        End Set
    End Property

    Public Property BillingChargesCreditsTypeId As Integer
        Get
            Return m_BillingChargesCreditsTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
        End Set
    End Property

    Public Property SpreadChargesCreditsTypeId As Integer
        Get
            Return m_SpreadChargesCreditsTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_SpreadChargesCreditsTypeId, value, "SpreadChargesCreditsTypeId", True)
        End Set
    End Property

#End Region

End Class


<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 KnownType(GetType(Checks.CheckPayee))> _
Partial Public Class RefundCheckData
    Inherits InsObject

#Region " Private Variables "

    ''' <summary>
    ''' Holds the data for a refund check; the KnownType on the class registers CheckPayee with the
    ''' data contract serializer for the CheckPayees collection.
    ''' </summary>
    <DataMember(Name:="CheckMailToId", EmitDefaultValue:=False)> Protected m_CheckMailToId As Integer
    <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> Protected m_CheckItemId As Integer
    ''' <summary>
    ''' The constructor and the three hooks keep Memo as String.Empty on the live object and as
    ''' Nothing only while it is being written.
    ''' </summary>
    <DataMember(Name:="Memo", EmitDefaultValue:=False)> Protected m_Memo As String
    <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
    ''' <summary>
    ''' A False value is omitted on write and reads back as False.
    ''' </summary>
    <DataMember(Name:="PrintRefundCheck", EmitDefaultValue:=False)> Protected m_PrintRefundCheck As Boolean

#End Region

#Region " Constructors "

    Public Sub New()
        m_Memo = String.Empty
    End Sub

#End Region

#Region " Public Properties "

    Public Property CheckMailToId As Integer
        Get
            Return m_CheckMailToId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CheckMailToId, value, "CheckMailToId", True)
        End Set
    End Property

    Public Property CheckItemId As Integer
        Get
            Return m_CheckItemId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CheckItemId, value, "CheckItemId", True)
        End Set
    End Property

    Public Property Memo As String
        Get
            Return m_Memo
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(m_Memo, value, "Memo", True)
        End Set
    End Property

    Public Property Amount As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_Amount, value, "Amount", True)
        End Set
    End Property

    ''' <summary>
    ''' The getter creates an empty collection on first read, so it never returns Nothing; reading
    ''' it before serializing makes m_CheckPayees non-Nothing, so an empty collection is then
    ''' written instead of omitted.
    ''' </summary>
    Public Property CheckPayees As InsCollection(Of Checks.CheckPayee)
        Get
            If m_CheckPayees Is Nothing Then m_CheckPayees = New InsCollection(Of Checks.CheckPayee)
            Return m_CheckPayees
        End Get
        Set(ByVal Value As InsCollection(Of Checks.CheckPayee))
            ' Unlike the scalar setters, this one passes False as the last SetFieldValue argument.
            Me.SetFieldValue(m_CheckPayees, Value, "CheckPayees", False)
        End Set
    End Property

    Public Property PrintRefundCheck As Boolean
        Get
            Return m_PrintRefundCheck
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(m_PrintRefundCheck, value, "PrintRefundCheck", True)
        End Set
    End Property

#Region " Children "

    ''' <summary>
    ''' Marked NonSerialized and not a DataMember, so neither serializer writes it; after
    ''' deserialization it is Nothing and the Children getter rebuilds it on first use.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of RefundCheckData)
    ''' <summary>
    ''' The DataMember name CheckPayees matches the property name and the key registered in
    ''' Children, keeping the wire name, the property and the registry entry in line.
    ''' </summary>
    <DataMember(Name:="CheckPayees", EmitDefaultValue:=False)>
    Private m_CheckPayees As InsCollection(Of Checks.CheckPayee)

    ''' <summary>
    ''' Builds the registry once and caches it in m_Children; later reads return the same instance.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' The new registry is built over MyBase.Children, so the entries from the base
                ' class are kept and this class only adds its own.
                m_Children = New Children(Of RefundCheckData)(MyBase.Children)
                ' The getter lambda goes through the CheckPayees property, so the registry gets
                ' the lazily created collection rather than Nothing, and the setter lambda goes
                ' through the property setter and SetFieldValue.
                m_Children.Add(Of InsCollection(Of Checks.CheckPayee))("CheckPayees", _
                                                                       Function(x As RefundCheckData) x.CheckPayees, _
                                                                       Sub(x As RefundCheckData, y As InsCollection(Of Checks.CheckPayee)) x.CheckPayees = y)
            End If

            Return m_Children
        End Get
    End Property

#End Region

#End Region

#Region " Serialization "

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A Nothing, empty or whitespace-only memo is made Nothing so the serializer leaves it
        ' out; afterwards it is restored as String.Empty, not as its former whitespace.
        If String.IsNullOrWhiteSpace(m_Memo) Then m_Memo = Nothing
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Memo Is Nothing Then m_Memo = String.Empty
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' An omitted memo arrives as Nothing and becomes String.Empty, the same starting value the
        ' constructor gives.
        If m_Memo Is Nothing Then m_Memo = String.Empty
    End Sub

#End Region

End Class


''' <summary>
''' Contract-only class with no DataField mapping; its integer IDs and decimal totals are omitted on
''' write when 0 and read back as 0.
''' </summary>
<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class RefundValidationInfo
    Inherits InsObject

#Region " Private Variables "

    <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> Protected m_BankAccountId As Integer
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
    ''' <summary>
    ''' TotalOutstanding and TotalCash are plain decimals with no rounding or checks here; any
    ''' value, negative included, is stored as given.
    ''' </summary>
    <DataMember(Name:="TotalOutstanding", EmitDefaultValue:=False)> Protected m_TotalOutstanding As Decimal
    <DataMember(Name:="TotalCash", EmitDefaultValue:=False)> Protected m_TotalCash As Decimal

#End Region

#Region " Public Properties "

    Public Property BankAccountId As Integer
        Get
            Return m_BankAccountId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
        End Set
    End Property

    Public Property CompanyStateLobId As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

    Public Property TotalOutstanding As Decimal
        Get
            Return m_TotalOutstanding
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_TotalOutstanding, value, "TotalOutstanding", True)
        End Set
    End Property

    Public Property TotalCash As Decimal
        Get
            Return m_TotalCash
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_TotalCash, value, "TotalCash", True)
        End Set
    End Property

#End Region

End Class


<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 KnownType(GetType(Installment))> _
Partial Public Class ShortBillingPreview
    Inherits InsObject

#Region " Private Variables "

    ''' <summary>
    ''' Fields carry DataField column names with the True flag while the class itself has no
    ''' DataTable attribute; the KnownType on the class registers Installment for the Installments
    ''' collection.
    ''' </summary>
    <DataField("payplan_id", True)> <DataMember(Name:="PayPlanId", EmitDefaultValue:=False)> Protected m_PayPlanId As Integer
    <DataField("current_balance", True)> <DataMember(Name:="CurrentBalance", EmitDefaultValue:=False)> Protected m_CurrentBalance As Decimal

#End Region

#Region " Public Properties "

    Public Property PayPlanId As Integer
        Get
            Return m_PayPlanId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_PayPlanId, value, "PayPlanId", True)
        End Set
    End Property

    Public Property CurrentBalance As Decimal
        Get
            Return m_CurrentBalance
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_CurrentBalance, value, "CurrentBalance", True)
        End Set
    End Property

    ''' <summary>
    ''' Returns a lazily created empty collection on first read, so callers never get Nothing; after
    ''' such a read an empty collection is written rather than omitted.
    ''' </summary>
    Public Property Installments As InsCollection(Of Installment)
        Get
            If m_Installments Is Nothing Then m_Installments = New InsCollection(Of Installment)
            Return m_Installments
        End Get
        Set(ByVal Value As InsCollection(Of Installment))
            Me.SetFieldValue(m_Installments, Value, "Installments", False)
        End Set
    End Property

#Region " Children "

    <NonSerialized()> Private m_Children As Children(Of ShortBillingPreview)
    ''' <summary>
    ''' Declared after the property that uses it; placement does not matter, and the DataMember name
    ''' Installments matches the key registered in Children.
    ''' </summary>
    <DataMember(Name:="Installments", EmitDefaultValue:=False)>
    Private m_Installments As InsCollection(Of Installment)

    ''' <summary>
    ''' Lazily builds and caches the registry over MyBase.Children, adding one Installments entry
    ''' whose lambdas go through the property getter and setter; being NonSerialized, it is rebuilt
    ''' after deserialization on first access.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of ShortBillingPreview)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of Installment))("Installments", _
                                                                 Function(x As ShortBillingPreview) x.Installments, _
                                                                 Sub(x As ShortBillingPreview, y As InsCollection(Of Installment)) x.Installments = y)
            End If

            Return m_Children
        End Get
    End Property

#End Region

#End Region

#Region " Serialization "

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

End Class


''' <summary>
''' Contract-only record with no DataField mapping; EffectiveDate is its only field the
''' serialization hooks convert.
''' </summary>
<Serializable(),
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxRate
    Inherits InsObject

    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
    <DataMember(Name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Integer
    <DataMember(Name:="LobId", EmitDefaultValue:=False)> Protected m_LobId As Integer
    <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
    ''' <summary>
    ''' Goes to the Nothing state before writing when empty, and back to empty after writing or
    ''' reading.
    ''' </summary>
    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
    ''' <summary>
    ''' A rate of 0D is omitted from the stream and reads back as 0D; no range is enforced on it
    ''' here.
    ''' </summary>
    <DataMember(Name:="TaxRate", EmitDefaultValue:=False)> Protected m_TaxRate As Decimal

    Public Property CompanyId As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CompanyId, value, "CompanyId", True)
        End Set
    End Property

    Public Property StateId As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_StateId, value, "StateId", True)
        End Set
    End Property

    Public Property LobId As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_LobId, value, "LobId", True)
        End Set
    End Property

    Public Property BillingChargesCreditsTypeId As Integer
        Get
            Return m_BillingChargesCreditsTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
        End Set
    End Property

    Public Property EffectiveDate As InsDateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    Public Property TaxRate As Decimal
        Get
            Return m_TaxRate
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(m_TaxRate, value, "TaxRate", True)
        End Set
    End Property

#Region " Serialization "

    ''' <summary>
    ''' Same date handling as in Notice, limited to EffectiveDate: empty becomes Nothing only for
    ''' the length of the write, and OnSerialized reverses it.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
    End Sub

#End Region

End Class

End Namespace
