Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
''' <summary>
''' Data contract for one link between a billing account and a policy, with display text carried
''' alongside. Clients bind to the contract namespace and to every DataMember Name. Renaming a field
''' or property is safe; changing those strings breaks the wire contract.
''' </summary>
<Serializable(),
DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BillingAccountPolicyLink
    Inherits InsObject

#Region " DataMembers "
    ''' <summary>
    ''' Every member here uses EmitDefaultValue False, so zero numbers, False flags and Nothing text
    ''' are left off the wire. For value types nothing is lost, because the receiver starts from the
    ''' same defaults: an AccountNum of 0 is omitted and still reads as 0 on arrival.
    ''' </summary>
    <DataField("account_num", True)> _
    <DataMember(Name:="AccountNum", EmitDefaultValue:=False)> _
    Protected m_AccountNum As Integer
    ''' <summary>
    ''' This member has no DataField attribute and travels only through the data contract. The same
    ''' holds for BillingPayPlanTypeId, Canceled, Locked, PayorAddress, PayorName, BillToDscr,
    ''' PayplanDscr, PolicyStatusDscr, Viewable and PaymentTypeId.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Protected m_AgencyId As Integer
    ''' <summary>
    ''' The DataField name billingaccount_id and the DataMember Name BillingAccountId are separate
    ''' string literals. Changing one leaves the other as it was, so a storage rename and a wire
    ''' rename are two distinct edits.
    ''' </summary>
    <DataField("billingaccount_id")> _
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
    Protected m_BillingAccountId As Integer
    ''' <summary>
    ''' BillingPayPlanDscr is filled through the DataField name billingpayplan_dscr. PayplanDscr
    ''' further down is a separate, contract-only string, and nothing in this class copies one into
    ''' the other.
    ''' </summary>
    <DataField("billingpayplan_dscr")> _
    <DataMember(Name:="BillingPayPlanDscr", EmitDefaultValue:=False)> _
    Protected m_BillingPayPlanDscr As String = String.Empty
    <DataMember(Name:="BillingPayPlanTypeId", EmitDefaultValue:=False)> _
    Protected m_BillingPayPlanTypeId As Integer
    ''' <summary>
    ''' The DataField name is billmethod_id, not billingmethod_id, so a search built from the
    ''' property name will not find this mapping.
    ''' </summary>
    <DataField("billmethod_id")> _
    <DataMember(Name:="BillingMethodId", EmitDefaultValue:=False)> _
    Protected m_BillingMethodId As Integer
    <DataField("billto_id", True)> _
    <DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
    Protected m_BillToId As Integer
    <DataMember(Name:="Canceled", EmitDefaultValue:=False)> _
    Protected m_Canceled As Boolean
    <DataField("client_id", True)> _
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer
    ''' <summary>
    ''' EffDate and PolicyEffectiveDate are two independent dates with DataField names eff_date and
    ''' policy_eff_date. Both go through the empty and nothing handling in all three serialization
    ''' hooks, as does PolicyExpirationDate.
    ''' </summary>
    <DataField("eff_date")> _
    <DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
    Protected m_EffDate As InsDateTime
    <DataMember(Name:="Locked", EmitDefaultValue:=False)> _
    Protected m_Locked As Boolean
    <DataMember(Name:="PayorAddress", EmitDefaultValue:=False)> _
    Protected m_PayorAddress As String = String.Empty
    <DataMember(Name:="PayorName", EmitDefaultValue:=False)> _
    Protected m_PayorName As String = String.Empty
    <DataField("policy_id")> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    ''' <summary>
    ''' PolicyNumber is text, not a number. A value such as " A1 " keeps its spaces through a write,
    ''' because only whitespace-only or empty text is dropped.
    ''' </summary>
    <DataField("policy_number")> _
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyNumber As String = String.Empty
    ''' <summary>
    ''' PolicyCurrentStatusDscr and its id below come through DataField names. PolicyStatusDscr
    ''' further down is a distinct, contract-only string and is not derived from either of them
    ''' here.
    ''' </summary>
    <DataField("policycurrentstatus_dscr")> _
    <DataMember(Name:="PolicyCurrentStatusDscr", EmitDefaultValue:=False)> _
    Protected m_PolicyCurrentStatusDscr As String = String.Empty
    <DataField("policycurrentstatus_id")> _
    <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
    Protected m_PolicyCurrentStatusId As Integer
    <DataField("policyimage_num", True)> _
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer
    <DataMember(Name:="BillToDscr", EmitDefaultValue:=False)> _
    Protected m_BillToDscr As String = String.Empty
    <DataMember(Name:="PayplanDscr", EmitDefaultValue:=False)> _
    Protected m_PayplanDscr As String = String.Empty
    ''' <summary>
    ''' The field name differs from the wire and property name. Both the contract and the property
    ''' use PolicyStatusDscr.
    ''' </summary>
    <DataMember(Name:="PolicyStatusDscr", EmitDefaultValue:=False)> _
    Protected m_PolicyStatus As String = String.Empty
    <DataField("policy_eff_date", True)> _
    <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> _
    Protected m_PolicyEffectiveDate As InsDateTime
    <DataField("policy_exp_date", True)> _
    <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> _
    Protected m_PolicyExpirationDate As InsDateTime
    <DataMember(Name:="Viewable", EmitDefaultValue:=False)> _
    Protected m_Viewable As Boolean
    <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)> _
    Protected m_PaymentTypeId As Integer
    ''' <summary>
    ''' Amounts are carried exactly as set. Nothing in this class rounds them, checks their sign or
    ''' relates this value to NsfChargeAmount.
    ''' </summary>
    <DataField("current_outstanding_amount")> _
    <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
    Protected m_CurrentOutstandingAmount As Decimal
    ''' <summary>
    ''' The DataField name nsfchargeamount has no underscores, unlike current_outstanding_amount
    ''' just above.
    ''' </summary>
    <DataField("nsfchargeamount")> _
    <DataMember(Name:="NsfChargeAmount", EmitDefaultValue:=False)> _
    Protected m_NsfChargeAmount As Decimal
    ''' <summary>
    ''' HasBillingHistory has a DataField mapping, unlike the contract-only flags Canceled, Locked
    ''' and Viewable. Like them, a False value is omitted and reads False on arrival.
    ''' </summary>
    <DataField("has_billing_history")> _
    <DataMember(Name:="HasBillingHistory", EmitDefaultValue:=False)> _
    Protected m_HasBillingHistory As Boolean
    ''' <summary>
    ''' Suffix starts as String.Empty, so it is handled in all three serialization hooks. In the two
    ''' restoring hooks it comes after the dates rather than beside the other strings; this is
    ''' harmless because each check reads and writes only its own field.
    ''' </summary>
    <DataField("suffix")> _
    <DataMember(Name:="Suffix", EmitDefaultValue:=False)> _
    Protected m_Suffix As String = String.Empty
#End Region
#Region " Properties "
    ''' <summary>
    ''' Each property in this region returns its backing field directly and writes through
    ''' SetFieldValue, passing the field, the new value, the property name as a literal and True.
    ''' Because the getters do no conversion, a text getter called between OnSerializing and
    ''' OnSerialized returns Nothing rather than "".
    ''' </summary>
    Public Property AccountNum As Integer
        Get
            Return m_AccountNum
        End Get
        Set(ByVal value As Integer)
            ' The compiler does not tie the "AccountNum" literal to the property name. Renaming
            ' the property leaves the string unchanged unless it is edited by hand, and the same
            ' holds for every setter here.
            SetFieldValue(m_AccountNum, value, "AccountNum", True)
        End Set
    End Property

    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    Public Property BillingAccountId As Integer
        Get
            Return m_BillingAccountId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
        End Set
    End Property

    ''' <summary>
    ''' A Nothing assigned here is handed to SetFieldValue as it is. If it is stored, a later write
    ''' turns it into "" on the sender, through OnSerializing and then OnSerialized.
    ''' </summary>
    Public Property BillingPayPlanDscr As String
        Get
            Return m_BillingPayPlanDscr
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BillingPayPlanDscr, value, "BillingPayPlanDscr", True)
        End Set
    End Property

    Public Property BillingPayPlanTypeId As Integer
        Get
            Return m_BillingPayPlanTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingPayPlanTypeId, value, "BillingPayPlanTypeId", True)
        End Set
    End Property

    Public Property BillingMethodId As Integer
        Get
            Return m_BillingMethodId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingMethodId, value, "BillingMethodId", True)
        End Set
    End Property

    Public Property BillToId As Integer
        Get
            Return m_BillToId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillToId, value, "BillToId", True)
        End Set
    End Property

    Public Property Canceled As Boolean
        Get
            Return m_Canceled
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Canceled, value, "Canceled", True)
        End Set
    End Property

    Public Property ClientId As Integer
        Get
            Return m_ClientId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ClientId, value, "ClientId", True)
        End Set
    End Property

    ''' <summary>
    ''' InsDateTime values go to SetFieldValue like any other type. The empty and nothing states
    ''' that the serialization hooks test belong to InsDateTime itself, not to anything this setter
    ''' does.
    ''' </summary>
    Public Property EffDate As InsDateTime
        Get
            Return m_EffDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_EffDate, value, "EffDate", True)
        End Set
    End Property

    Public Property Locked As Boolean
        Get
            Return m_Locked
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Locked, value, "Locked", True)
        End Set
    End Property

    Public Property PayorAddress As String
        Get
            Return m_PayorAddress
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PayorAddress, value, "PayorAddress", True)
        End Set
    End Property

    Public Property PayorName As String
        Get
            Return m_PayorName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PayorName, value, "PayorName", True)
        End Set
    End Property

    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
        End Set
    End Property

    Public Property PolicyCurrentStatusDscr As String
        Get
            Return m_PolicyCurrentStatusDscr
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PolicyCurrentStatusDscr, value, "PolicyCurrentStatusDscr", True)
        End Set
    End Property

    Public Property PolicyCurrentStatusId As Integer
        Get
            Return m_PolicyCurrentStatusId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyCurrentStatusId, value, "PolicyCurrentStatusId", True)
        End Set
    End Property

    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

    Public Property BillToDscr As String
        Get
            Return m_BillToDscr
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BillToDscr, value, "BillToDscr", True)
        End Set
    End Property

    Public Property PayplanDscr As String
        Get
            Return m_PayplanDscr
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PayplanDscr, value, "PayplanDscr", True)
        End Set
    End Property

    Public Property PolicyStatusDscr As String
        Get
            Return m_PolicyStatus
        End Get
        Set(ByVal value As String)
            ' The name passed is the property's, PolicyStatusDscr, not the field's.
            SetFieldValue(m_PolicyStatus, value, "PolicyStatusDscr", True)
        End Set
    End Property

    Public Property PolicyEffectiveDate As InsDateTime
        Get
            Return m_PolicyEffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
        End Set
    End Property

    Public Property PolicyExpirationDate As InsDateTime
        Get
            Return m_PolicyExpirationDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
        End Set
    End Property

    Public Property Viewable As Boolean
        Get
            Return m_Viewable
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Viewable, value, "Viewable", True)
        End Set
    End Property

    Public Property PaymentTypeId As Integer
        Get
            Return m_PaymentTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PaymentTypeId, value, "PaymentTypeId", True)
        End Set
    End Property

    Public Property CurrentOutstandingAmount As Decimal
        Get
            Return m_CurrentOutstandingAmount
        End Get
        Set
            ' This setter uses the implicit Value parameter instead of declaring one. It behaves
            ' the same as the ByVal value form used elsewhere, and so do the setters of
            ' NsfChargeAmount and HasBillingHistory.
            SetFieldValue(m_CurrentOutstandingAmount, Value, "CurrentOutstandingAmount", True)
        End Set
    End Property

    Public Property NsfChargeAmount As Decimal
        Get
            Return m_NsfChargeAmount
        End Get
        Set
            SetFieldValue(m_NsfChargeAmount, Value, "NsfChargeAmount", True)
        End Set
    End Property

    Public Property HasBillingHistory As Boolean
        Get
            Return m_HasBillingHistory
        End Get
        Set
            SetFieldValue(m_HasBillingHistory, Value, "HasBillingHistory", True)
        End Set
    End Property

    Public Property Suffix As String
        Get
            Return m_Suffix
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Suffix, value, "Suffix", True)
        End Set
    End Property

#End Region

#Region " Serialization "
    ''' <summary>
    ''' Just before sending, blank text and empty dates are turned into missing values so that
    ''' EmitDefaultValue drops them. IsNullOrWhiteSpace treats whitespace as blank, so a PayorName
    ''' of "  " is sent as absent. Any string or date handled here must also be handled in both
    ''' methods below. Otherwise it stays Nothing on the sender after the write, or arrives as
    ''' Nothing.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' These hooks assign to the instance's own fields, so the sending object itself is altered
        ' for the length of the write, not just what goes on the wire.
        If String.IsNullOrWhiteSpace(m_BillingPayPlanDscr) Then
            m_BillingPayPlanDscr = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PayorAddress) Then
            m_PayorAddress = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PayorName) Then
            m_PayorName = Nothing
        End If

        ' Empty and whitespace-only text both become Nothing here. Text with any visible character
        ' passes untouched, so " A1 " is sent with its spaces.
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
            m_PolicyNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PolicyCurrentStatusDscr) Then
            m_PolicyCurrentStatusDscr = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_BillToDscr) Then
            m_BillToDscr = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PayplanDscr) Then
            m_PayplanDscr = Nothing
        End If

        ' m_PolicyStatus is the backing field of PolicyStatusDscr, so that property's text is the
        ' one cleared here.
        If String.IsNullOrWhiteSpace(m_PolicyStatus) Then
            m_PolicyStatus = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Suffix) Then
            m_Suffix = Nothing
        End If

        ' Dates are InsDateTime values with their own empty and nothing states, so they are
        ' switched with its methods rather than assigned Nothing.
        If m_EffDate.IsEmpty() Then
            ' Only dates that report IsEmpty are switched. A date that already reported IsNothing
            ' before the write is left alone here and turned empty by OnSerialized, so the sender
            ' ends with an empty date in both cases.
            m_EffDate.SetToNothing()
        End If

        If m_PolicyEffectiveDate.IsEmpty() Then
            m_PolicyEffectiveDate.SetToNothing()
        End If

        If m_PolicyExpirationDate.IsEmpty() Then
            m_PolicyExpirationDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the sending side after the write and puts empty values back, so the object can go on
    ''' being used. The original whitespace is not restored: a PayorName of "  " reads ""
    ''' afterwards.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Any string that is Nothing at this point becomes String.Empty. That covers strings
        ' cleared by OnSerializing and strings that were already Nothing before the write began,
        ' so a PolicyNumber set to Nothing reads "" once a write finishes.
        If m_BillingPayPlanDscr Is Nothing Then
            m_BillingPayPlanDscr = String.Empty
        End If

        If m_PayorAddress Is Nothing Then
            m_PayorAddress = String.Empty
        End If

        If m_PayorName Is Nothing Then
            m_PayorName = String.Empty
        End If

        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If

        If m_PolicyCurrentStatusDscr Is Nothing Then
            m_PolicyCurrentStatusDscr = String.Empty
        End If

        If m_BillToDscr Is Nothing Then
            m_BillToDscr = String.Empty
        End If

        If m_PayplanDscr Is Nothing Then
            m_PayplanDscr = String.Empty
        End If

        If m_PolicyStatus Is Nothing Then
            m_PolicyStatus = String.Empty
        End If

        ' For example, an empty EffDate becomes nothing in OnSerializing and empty again here. An
        ' EffDate holding a real date passes both hooks unchanged.
        If m_EffDate.IsNothing() Then
            m_EffDate.SetToEmpty()
        End If

        If m_PolicyEffectiveDate.IsNothing() Then
            m_PolicyEffectiveDate.SetToEmpty()
        End If

        If m_PolicyExpirationDate.IsNothing() Then
            m_PolicyExpirationDate.SetToEmpty()
        End If

        ' Suffix is restored last, after the dates. The order does not matter, since every check
        ' touches a single field.
        If m_Suffix Is Nothing Then
            m_Suffix = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Runs on the receiving side. Omitted text members arrive as Nothing because field
    ''' initializers are not run. This restores the empty strings and empty dates that callers of
    ''' the properties expect.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' A text member the sender dropped, such as a blank BillToDscr, arrives as Nothing and
        ' becomes "" here. Sender and receiver therefore both end with "" for it.
        If m_BillingPayPlanDscr Is Nothing Then
            m_BillingPayPlanDscr = String.Empty
        End If

        If m_PayorAddress Is Nothing Then
            m_PayorAddress = String.Empty
        End If

        If m_PayorName Is Nothing Then
            m_PayorName = String.Empty
        End If

        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If

        If m_PolicyCurrentStatusDscr Is Nothing Then
            m_PolicyCurrentStatusDscr = String.Empty
        End If

        If m_BillToDscr Is Nothing Then
            m_BillToDscr = String.Empty
        End If

        If m_PayplanDscr Is Nothing Then
            m_PayplanDscr = String.Empty
        End If

        If m_PolicyStatus Is Nothing Then
            m_PolicyStatus = String.Empty
        End If
        ' Only incoming dates that report IsNothing are changed. Each one is set empty, which
        ' matches what OnSerialized leaves on the sender, while dates that arrived with a value
        ' are kept as received.
        If m_EffDate.IsNothing() Then
            m_EffDate.SetToEmpty()
        End If

        If m_PolicyEffectiveDate.IsNothing() Then
            m_PolicyEffectiveDate.SetToEmpty()
        End If

        If m_PolicyExpirationDate.IsNothing() Then
            m_PolicyExpirationDate.SetToEmpty()
        End If

        ' Like the other text members, an omitted Suffix arrives as Nothing and is turned into ""
        ' here. Callers of the Suffix property therefore never see Nothing after a read completes.
        If m_Suffix Is Nothing Then
            m_Suffix = String.Empty
        End If
    End Sub

#End Region


End Class
End Namespace
