' Two serializable accounting data objects, each a set of backing fields exposed through
' properties whose setters all route through SetFieldValue with the property's own name. PayQueue
' maps its fields to AccountingPayQueue columns through DataField attributes, holds Name and
' Address child objects, and exposes them through a lazily built Children list. Assigning either
' child also refreshes the matching NameId or AddressId field. PolicyPayment is a lighter
' contract-only object built on InsObject, with only PolicyId carrying a DataField. In both
' classes, serialization callbacks turn blank strings (and, in PayQueue, empty dates) into Nothing
' just before writing, then restore them to empty values after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Accounting

    ''' <summary>
    ''' Both attributes name the same connection and table, and DataTable repeats
    ''' accountingpayqueue_id, the same column the m_AccountingPayQueueId field maps to below.
    ''' </summary>
    <DataLoader("Connection_Company", "AccountingPayQueue")> _
    <DataTable("Connection_Company", "AccountingPayQueue", "accountingpayqueue_id", "accountingpayqueue_id")> _
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class PayQueue
        Inherits InsTableObject

        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue:=False, so a field still at its
        ''' type default is left out of serialized output. For this field that means an id of 0 is
        ''' not written, and a reader sees 0 again because that is the Integer default.
        ''' </summary>
        <DataField("accountingpayqueue_id")> _
        <DataMember(Name:="AccountingPayQueueId", EmitDefaultValue:=False)> _
        Protected m_AccountingPayQueueId As Integer

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("billingcashinsource_id")> _
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Integer

        <DataField("policyno")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' An Amount of 0D is omitted from serialized output under EmitDefaultValue:=False, so a
        ''' zero payment and a missing amount look the same to a reader.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("check_num")> _
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Protected m_CheckNumber As String = String.Empty

        <DataField("users_id")> _
         <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        ''' <summary>
        ''' A False Status is never written, because False is the Boolean default and
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("status")> _
         <DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean
        'Accounting batch ID
        <DataField("accountingbatch_id")> _
        <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)> _
        Protected m_AccountingBatchId As Integer


        <DataField("creditcardaccount_num")> _
        <DataMember(Name:="CreditCardAccountNumber", EmitDefaultValue:=False)> _
        Protected m_CreditCardAccountNumber As String = String.Empty

        <DataField("creditcardexpdate")> _
        <DataMember(Name:="CreditCardExpirationDate", EmitDefaultValue:=False)> _
        Protected m_CreditCardExpirationDate As String = String.Empty

        <DataField("creditcardtype_id")> _
        <DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)> _
        Protected m_CreditCardTypeId As Integer

        <DataField("billinglocation_id")> _
        <DataMember(Name:="BillingLocationId", EmitDefaultValue:=False)> _
        Protected m_BillingLocationId As Integer

        <DataField("lockbox_date")> _
        <DataMember(Name:="LockboxDate", EmitDefaultValue:=False)> _
        Protected m_LockboxDate As InsDateTime

        <DataField("check_date")> _
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As InsDateTime

        <DataField("billingaccount_payment")> _
        <DataMember(Name:="BillingAccountPayment", EmitDefaultValue:=False)> _
        Protected m_BillingAccountPayment As Boolean

        <DataField("billingaccount_id")> _
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Integer

        <DataField("suspenseaccount_id")> _
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_SuspenseAccountId As Integer

        <DataField("name_id")> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer
        'LBX.....holds lbx detail
        <DataField("accountinglockboxdetail_id")> _
        <DataMember(Name:="AccountingLockBoxDetailId", EmitDefaultValue:=False)> _
        Protected m_AccountingLockBoxDetailId As Integer

        ''' <summary>
        ''' This is the only Private backing field in PayQueue, so a derived class must go through
        ''' the EftAccountId property and its SetFieldValue call rather than touching the field.
        ''' </summary>
        <DataField("eftaccount_id")> _
        <DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> _
        Private m_EftAccountId As Integer

        <DataField("is_eod_payment")> _
        <DataMember(Name:="IsEODPayment", EmitDefaultValue:=False)> _
        Protected m_IsEODPayment As Boolean

        'Manually added for the summary flag
        <DataMember(Name:="AgencyBillBatchPayment", EmitDefaultValue:=False)> _
        Protected m_AgencyBillBatchPayment As Boolean


        ''' <summary>
        ''' The DataMember and DataField attributes are stacked in the reverse order from the other
        ''' fields, and DataField carries a second argument, True.
        ''' </summary>
        <DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)> _
        <DataField("billingcash_num", True)> _
        Protected m_BillingCashNum As Integer

        'Manually Added for EFT Requests
        <DataField("customer_profile_identifier")> _
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Protected m_CustomerProfileId As String

        ''' <summary>
        ''' Has no initializer, so it starts as Nothing; the serialization hooks below still turn
        ''' Nothing into String.Empty after writing and after reading.
        ''' </summary>
        <DataField("payment_profile_identifier")> _
        <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
        Protected m_PaymentProfileId As String


        ''' <summary>
        ''' Like billingcash_num, dscr and billingcashtype_id, this DataField passes True as a
        ''' second argument, which the other column mappings here leave off.
        ''' </summary>
        <DataField("validated", True)> _
        <DataMember(Name:="Validated", EmitDefaultValue:=False)> _
        Protected m_Validated As Boolean

        <DataField("accountingbatchnumber_id")> _
        <DataMember(Name:="AccountingBatchNumberId", EmitDefaultValue:=False)> _
        Protected m_AccountingBatchNumberId As Integer

        ''' <summary>
        ''' Has a DataMember but no DataField, so the Name object travels in the contract while only
        ''' m_NameId maps to a column. The Children registration below is what exposes it.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name

        ''' <summary>
        ''' Like m_Name, this has no DataField attribute, and its column-mapped counterpart is
        ''' m_AddressId.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address

        ''' <summary>
        ''' The contract name PaymentType differs from the dscr column it maps to, so anything
        ''' matching by contract name must use PaymentType.
        ''' </summary>
        <DataField("dscr", True)> _
        <DataMember(Name:="PaymentType", EmitDefaultValue:=False)> _
        Protected m_PaymentType As String = String.Empty

        ''' <summary>
        ''' Has a DataMember but no DataField attribute, so it appears in the contract without a
        ''' column mapping of its own.
        ''' </summary>
        <DataMember(Name:="AccountingSuspendedCashStatusId", EmitDefaultValue:=False)> _
        Protected m_AccountingSuspendedCashStatusId As Integer

        <DataField("billingcashtype_id", True)> _
        <DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingCashTypeId As Integer

        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so neither serializer writes it. After
        ''' deserialization it is Nothing, and the Children getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of PayQueue)


        ''' <summary>
        ''' Each setter in this class hands the backing field to SetFieldValue together with the
        ''' property name, rather than assigning it directly, so any tracking done there sees every
        ''' change.
        ''' </summary>
        Public Property AccountingPayQueueId As Integer
            Get
                Return Me.m_AccountingPayQueueId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingPayQueueId, value, "AccountingPayQueueId")
            End Set
        End Property
        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId")
            End Set
        End Property
        Public Property BillingCashInSourceId As Integer
            Get
                Return Me.m_BillingCashInSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashInSourceId, value, "BillingCashInSourceId")
            End Set
        End Property
        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps exact cents, so an Amount of 19.99 is stored and round-tripped without
        ''' binary rounding.
        ''' </summary>
        Public Property Amount As Decimal
            Get
                Return Me.m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount")
            End Set
        End Property
        Public Property CheckNumber As String
            Get
                Return Me.m_CheckNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CheckNumber, value, "CheckNumber")
            End Set
        End Property
        Public Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
            End Set
        End Property
        Public Property Status As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Status, value, "Status")
            End Set
        End Property
        Public Property AccountingBatchId As Integer
            Get
                Return Me.m_AccountingBatchId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingBatchId, value, "AccountingBatchId")
            End Set
        End Property
        Public Property CreditCardAccountNumber As String
            Get
                Return Me.m_CreditCardAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CreditCardAccountNumber, value, "CreditCardAccountNumber")
            End Set
        End Property
        Public Property CreditCardExpirationDate As String
            Get
                Return Me.m_CreditCardExpirationDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CreditCardExpirationDate, value, "CreditCardExpirationDate")
            End Set
        End Property
        Public Property CreditCardTypeId As Integer
            Get
                Return Me.m_CreditCardTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CreditCardTypeId, value, "CreditCardTypeId")
            End Set
        End Property
        Public Property BillingLocationId As Integer
            Get
                Return Me.m_BillingLocationId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingLocationId, value, "BillingLocationId")
            End Set
        End Property
        ''' <summary>
        ''' InsDateTime carries its own empty and nothing states, which the serialization hooks
        ''' switch between for this field and CheckDate.
        ''' </summary>
        Public Property LockboxDate As InsDateTime
            Get
                Return Me.m_LockboxDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LockboxDate, value, "LockboxDate")
            End Set
        End Property
        Public Property CheckDate As InsDateTime
            Get
                Return Me.m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_CheckDate, value, "CheckDate")
            End Set
        End Property
        Public Property BillingAccountPayment As Boolean
            Get
                Return Me.m_BillingAccountPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_BillingAccountPayment, value, "BillingAccountPayment")
            End Set
        End Property
        Public Property BillingAccountId As Integer
            Get
                Return Me.m_BillingAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingAccountId, value, "BillingAccountId")
            End Set
        End Property
        Public Property SuspenseAccountId As Integer
            Get
                Return Me.m_SuspenseAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_SuspenseAccountId, value, "SuspenseAccountId")
            End Set
        End Property
        ''' <summary>
        ''' NameId can be set here on its own, which lets it differ from m_Name.NameId. The next
        ''' assignment to Name overwrites it with that object's id, or with 0 when Name is Nothing.
        ''' </summary>
        Public Property NameId As Integer
            Get
                Return Me.m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId")
            End Set
        End Property
        ''' <summary>
        ''' As with NameId, a value set here lasts only until the Address setter next runs and
        ''' overwrites it.
        ''' </summary>
        Public Property AddressId As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId")
            End Set
        End Property
        Public Property AccountingLockBoxDetailId As Integer
            Get
                Return Me.m_AccountingLockBoxDetailId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingLockBoxDetailId, value, "AccountingLockBoxDetailId")
            End Set
        End Property
        ''' <summary>
        ''' The getter and setter use the Private m_EftAccountId field, which makes this property
        ''' the only access a derived class has to it.
        ''' </summary>
        Public Property EftAccountId As Integer
            Get
                Return Me.m_EftAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EftAccountId, value, "EftAccountId")
            End Set
        End Property
        Public Property IsEODPayment As Boolean
            Get
                Return Me.m_IsEODPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsEODPayment, value, "IsEODPayment")
            End Set
        End Property
        Public Property AgencyBillBatchPayment As Boolean
            Get
                Return Me.m_AgencyBillBatchPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AgencyBillBatchPayment, value, "AgencyBillBatchPayment")
            End Set
        End Property
        Public Property BillingCashNum As Integer
            Get
                Return Me.m_BillingCashNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashNum, value, "BillingCashNum")
            End Set
        End Property
        ''' <summary>
        ''' Unlike the other string fields, m_CustomerProfileId starts as Nothing, and none of the
        ''' serialization hooks touch it, so a Nothing value stays Nothing before and after
        ''' serialization.
        ''' </summary>
        Public Property CustomerProfileId As String
            Get
                Return Me.m_CustomerProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CustomerProfileId, value, "CustomerProfileId")
            End Set
        End Property
        Public Property PaymentProfileId As String
            Get
                Return Me.m_PaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PaymentProfileId, value, "PaymentProfileId")
            End Set
        End Property
        Public Property Validated As Boolean
            Get
                Return Me.m_Validated
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Validated, value, "Validated")
            End Set
        End Property
        Public Property AccountingBatchNumberId As Integer
            Get
                Return Me.m_AccountingBatchNumberId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingBatchNumberId, value, "AccountingBatchNumberId")
            End Set
        End Property
        ''' <summary>
        ''' Setting Name copies its NameId into m_NameId only at that moment, so if the Name
        ''' object's NameId changes later (say from 0 to 42 after a save), m_NameId keeps 0 until
        ''' Name is assigned again.
        ''' </summary>
        Public Property Name As Name
            Get
                Return Me.m_Name
            End Get
            Set(value As Name)
                SetFieldValue(Of Name)(m_Name, value, "Name")
                ' NameId is read from the field after SetFieldValue runs, so it mirrors the Name
                ' object the field now holds. This keeps the stored id in step with the child.
                ' Assigning Nothing here sets NameId back to 0.
                m_NameId = If(m_Name Is Nothing, 0, m_Name.NameId)

            End Set
        End Property
        Public Property Address As Address
            Get
                Return Me.m_Address
            End Get
            Set(value As Address)
                ' Unlike the Name setter, this SetFieldValue call passes False as a fourth
                ' argument.
                SetFieldValue(Of Address)(m_Address, value, "Address", False)
                ' The same id rule applies here as for Name: Nothing yields an AddressId of 0,
                ' otherwise the Address object's AddressId at assignment time is kept. Nothing in
                ' this class updates it if that object's id changes later.
                m_AddressId = If(m_Address Is Nothing, 0, m_Address.AddressId)
            End Set
        End Property
        Public Property PaymentType As String
            Get
                Return Me.m_PaymentType
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PaymentType, value, "PaymentType")
            End Set
        End Property
        Public Property AccountingSuspendedCashStatusId As Integer
            Get
                Return Me.m_AccountingSuspendedCashStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingSuspendedCashStatusId, value, "AccountingSuspendedCashStatusId")
            End Set
        End Property
        Public Property BillingCashTypeId As Integer
            Get
                Return Me.m_BillingCashTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashTypeId, value, "BillingCashTypeId")
            End Set
        End Property
        ''' <summary>
        ''' The wrapper is built from MyBase.Children once per instance and then cached, so the Name
        ''' and Address registrations run only on the first call.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Passes the base class's Children to the typed wrapper so that the two
                    ' entries added next sit alongside whatever the base already supplies.
                    m_Children = New Children(Of PayQueue)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter lambda. The setter goes
                    ' through the public Name property, so replacing the child this way also
                    ' updates m_NameId.
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    ' Address is registered the same way, so a replacement made through Children
                    ' runs the Address setter and resets m_AddressId.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)

                End If
                ' Returns the cached PayQueue-typed wrapper through the base Children type.
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before either serializer writes this object. Blank or whitespace strings
        ''' become Nothing, which is the default for String, so with EmitDefaultValue:=False they
        ''' are left out of the output entirely.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Fields are assigned directly here, bypassing SetFieldValue, so this temporary change
            ' is not reported as a property change. A PolicyNumber of three spaces becomes Nothing
            ' here and comes back as String.Empty after serializing, not as the original spaces.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CheckNumber) Then
                m_CheckNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CreditCardAccountNumber) Then
                m_CreditCardAccountNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CreditCardExpirationDate) Then
                m_CreditCardExpirationDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PaymentType) Then
                m_PaymentType = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then
                m_PaymentProfileId = Nothing
            End If

            ' Empty dates are moved to InsDateTime's nothing state in the same way, and
            ' OnSerializedMethod moves them back afterwards.
            If m_LockboxDate.IsEmpty Then m_LockboxDate.SetToNothing()
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()

        End Sub
        ''' <summary>
        ''' Runs once writing is done and undoes OnSerializingMethod, so the live object goes back
        ''' to using String.Empty instead of Nothing for its string fields.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Any string left as Nothing, whether set blank by the pre-write step or already
            ' Nothing, ends up as String.Empty.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_CheckNumber Is Nothing Then
                m_CheckNumber = String.Empty
            End If

            If m_CreditCardAccountNumber Is Nothing Then
                m_CreditCardAccountNumber = String.Empty
            End If

            If m_CreditCardExpirationDate Is Nothing Then
                m_CreditCardExpirationDate = String.Empty
            End If

            If m_PaymentType Is Nothing Then
                m_PaymentType = String.Empty
            End If

            If m_PaymentProfileId Is Nothing Then
                m_PaymentProfileId = String.Empty
            End If

            ' Restores the empty state for dates that the pre-write step set to nothing, mirroring
            ' the string handling above.
            If m_LockboxDate.IsNothing Then m_LockboxDate.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()

        End Sub
        ''' <summary>
        ''' Deserializers do not run field initializers, so any string member missing from the input
        ''' arrives as Nothing. This hook replaces those with String.Empty to match the state a new
        ''' instance starts in.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' A payload that omitted PolicyNumber because it was blank when written therefore
            ' reads back as String.Empty, matching what the writer held.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_CheckNumber Is Nothing Then
                m_CheckNumber = String.Empty
            End If

            If m_CreditCardAccountNumber Is Nothing Then
                m_CreditCardAccountNumber = String.Empty
            End If

            If m_CreditCardExpirationDate Is Nothing Then
                m_CreditCardExpirationDate = String.Empty
            End If

            If m_PaymentType Is Nothing Then
                m_PaymentType = String.Empty
            End If

            If m_PaymentProfileId Is Nothing Then
                m_PaymentProfileId = String.Empty
            End If

            ' Dates that were written in the nothing state are set back to empty after reading, so
            ' callers see empty dates the same way before and after a round trip.
            If m_LockboxDate.IsNothing Then m_LockboxDate.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()

        End Sub

    End Class

    ''' <summary>
    ''' Unlike PayQueue, this class inherits InsObject and has no DataLoader or DataTable
    ''' attributes, so only the m_PolicyId field carries a column mapping.
    ''' </summary>
    <Serializable()> _
   <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class PolicyPayment
        Inherits InsObject


        ''' <summary>
        ''' EmitDefaultValue:=False applies to every member here too, so zero ids, zero amounts and
        ''' blank strings (once nulled by the hook below) are not written.
        ''' </summary>
        <DataMember(Name:="AccountingAgencyPayQueueId", EmitDefaultValue:=False)> _
       Protected m_AccountingAgencyPayQueueId As Integer

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Protected m_BillMethodId As Integer

        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Integer

        <DataMember(Name:="BillingLocationId", EmitDefaultValue:=False)> _
        Protected m_BillingLocationId As Integer

        <DataMember(Name:="ItemId", EmitDefaultValue:=False)> _
        Protected m_ItemId As Integer

        ''' <summary>
        ''' This is the only field in PolicyPayment with a DataField attribute.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
        Protected m_PolicyCurrentStatusId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        ''' <summary>
        ''' AgencyCode, CommercialName1 and Date are the three strings handled by this class's
        ''' serialization hooks.
        ''' </summary>
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
        Protected m_AgencyCode As String = String.Empty

        ''' <summary>
        ''' Both balance fields are Decimal, and a value of 0 is omitted from serialized output, so
        ''' a zero balance and a missing one read back alike.
        ''' </summary>
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_CurrentOutstandingAmount As Decimal

        <DataMember(Name:="CurrentBalance", EmitDefaultValue:=False)> _
        Protected m_CurrentBalance As Decimal

        <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> _
        Protected m_CommercialName1 As String = String.Empty

        ''' <summary>
        ''' The date is kept as a String, not an InsDateTime, so it goes through the blank-string
        ''' hooks rather than the date ones PayQueue uses.
        ''' </summary>
        <DataMember(Name:="Date", EmitDefaultValue:=False)> _
        Protected m_Date As String = String.Empty


        ''' <summary>
        ''' As in PayQueue, each setter passes the backing field and the property name to
        ''' SetFieldValue.
        ''' </summary>
        Public Property AccountingAgencyPayQueueId As Integer
            Get
                Return Me.m_AccountingAgencyPayQueueId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountingAgencyPayQueueId, value, "AccountingAgencyPayQueueId")
            End Set
        End Property
        Public Property BillMethodId As Integer
            Get
                Return Me.m_BillMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillMethodId, value, "BillMethodId")
            End Set
        End Property
        Public Property BillingCashInSourceId As Integer
            Get
                Return Me.m_BillingCashInSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashInSourceId, value, "BillingCashInSourceId")
            End Set
        End Property
        Public Property BillingLocationId As Integer
            Get
                Return Me.m_BillingLocationId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingLocationId, value, "BillingLocationId")
            End Set
        End Property
        Public Property ItemId As Integer
            Get
                Return Me.m_ItemId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ItemId, value, "ItemId")
            End Set
        End Property
        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId")
            End Set
        End Property
        Public Property NameId As Integer
            Get
                Return Me.m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId")
            End Set
        End Property
        Public Property AddressId As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId")
            End Set
        End Property
        Public Property AgencyId As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId")
            End Set
        End Property
        Public Property PolicyCurrentStatusId As Integer
            Get
                Return Me.m_PolicyCurrentStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyCurrentStatusId, value, "PolicyCurrentStatusId")
            End Set
        End Property
        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property
        Public Property CompanyId As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId")
            End Set
        End Property
        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_StateId, value, "StateId")
            End Set
        End Property
        Public Property LobId As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId")
            End Set
        End Property
        Public Property AgencyCode As String
            Get
                Return Me.m_AgencyCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AgencyCode, value, "AgencyCode")
            End Set
        End Property
        Public Property CurrentOutstandingAmount As Decimal
            Get
                Return Me.m_CurrentOutstandingAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount")
            End Set
        End Property
        Public Property CurrentBalance As Decimal
            Get
                Return Me.m_CurrentBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentBalance, value, "CurrentBalance")
            End Set
        End Property
        Public Property CommercialName1 As String
            Get
                Return Me.m_CommercialName1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CommercialName1, value, "CommercialName1")
            End Set
        End Property
        ''' <summary>
        ''' The brackets are required because Date is a Visual Basic keyword. The contract member
        ''' name stays the plain word Date.
        ''' </summary>
        Public Property [Date] As String
            Get
                Return Me.m_Date
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Date, value, "Date")
            End Set
        End Property


        ''' <summary>
        ''' Same pre-write step as in PayQueue, applied to this class's three strings, so blank or
        ''' whitespace values are omitted from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

            ' A whitespace-only AgencyCode such as two spaces becomes Nothing here and is
            ' String.Empty once serialization finishes.
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CommercialName1) Then
                m_CommercialName1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Date) Then
                m_Date = Nothing
            End If

        End Sub
        ''' <summary>
        ''' Puts the three strings back to String.Empty after writing, so callers never see Nothing
        ''' from these properties once serialization has finished.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)



            ' Also covers strings that were already Nothing before writing, so both cases end as
            ' String.Empty.
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If

            If m_Date Is Nothing Then
                m_Date = String.Empty
            End If


        End Sub
        ''' <summary>
        ''' Replaces strings that were missing from the input, and so arrive as Nothing because
        ''' initializers do not run on deserialization, with String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

            ' An AgencyCode omitted by the writer because it was blank reads back here as
            ' String.Empty.
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If

            If m_Date Is Nothing Then
                m_Date = String.Empty
            End If

        End Sub

    End Class

End Namespace
