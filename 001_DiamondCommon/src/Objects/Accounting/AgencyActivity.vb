' Holds one agency accounting activity row as a serializable data object. Each Protected or
' Private field is tied by a DataField attribute to a column and by a DataMember attribute to a
' contract name. Each public property reads its field directly and writes through the inherited
' SetFieldValue or SetFieldValue2 helper. Three serialization callbacks keep the in-memory form
' apart from the wire form. Before a write, blank strings and empty dates are moved to Nothing so
' that EmitDefaultValue:=False can drop them. After the write, and after a read, they are put
' back, so code using the object finds non-null strings at rest.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting

    ''' <summary>
    ''' The DataTable attribute names the connection key and the table, and gives agencyactivity_id
    ''' twice. DataFieldMissing names detailstatuscode_id, a column for which this class declares no
    ''' field.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AccountingAgencyActivity"), Serializable()>
    <DataTable("Connection_Company", "AgencyActivity", "agencyactivity_id", "agencyactivity_id")>
    <DataFieldMissing("detailstatuscode_id")>
    Public Class AgencyActivity
        Inherits InsPolicyObject

#Region " Declarations "

        ''' <summary>
        ''' Every field below pairs a column name with a contract name. With
        ''' EmitDefaultValue:=False, zero integers and decimals, False booleans and Nothing
        ''' references are left out of the serialized form. A receiver therefore cannot tell a
        ''' Balance of 0 from one that was never set, and reads both as 0.
        ''' </summary>
        <DataField("agencyactivity_id"), DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)> _
        Protected m_AgencyActivityId As Integer
        <DataField("companystatelob_id"), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer
        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty
        <DataField("balance"), DataMember(Name:="Balance", EmitDefaultValue:=False)> _
        Protected m_Balance As Decimal
        <DataField("accounting_date"), DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Protected m_AccountingDate As InsDateTime
        <DataField("agencyactivitytype_id"), DataMember(Name:="AgencyActivityTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyActivityTypeId As Integer
        <DataField("reference"), DataMember(Name:="Reference", EmitDefaultValue:=False)> _
        Protected m_Reference As String = String.Empty
        <DataField("cleared"), DataMember(Name:="Cleared", EmitDefaultValue:=False)> _
        Protected m_Cleared As Boolean
        <DataField("clear_date"), DataMember(Name:="ClearDate", EmitDefaultValue:=False)> _
        Protected m_ClearDate As InsDateTime
        <DataField("amount_due"), DataMember(Name:="AmountDue", EmitDefaultValue:=False)> _
        Protected m_AmountDue As Decimal
        <DataField("checkitem_id"), DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> _
        Protected m_CheckItemId As Integer
        <DataField("adjust_agencyactivity_id"), DataMember(Name:="AdjustAgencyActivityId", EmitDefaultValue:=False)> _
        Protected m_AdjustAgencyActivityId As Integer
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        <DataField("billmethod_id"), DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Protected m_BillMethodId As Integer
        ''' <summary>
        ''' Amount, AmountDue, AmountPaid, Balance, Commission and Rate are plain Decimal values
        ''' with no rounding or cross-checks in this class. Any relation between them is kept by the
        ''' code that sets them.
        ''' </summary>
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal
        <DataField("amount_paid"), DataMember(Name:="AmountPaid", EmitDefaultValue:=False)> _
        Protected m_AmountPaid As Decimal
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        <DataField("agencyproducer_id"), DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Integer
        <DataField("billingcashinsource_id"), DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Integer
        <DataField("check_date"), DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As InsDateTime
        <DataField("commission"), DataMember(Name:="Commission", EmitDefaultValue:=False)> _
        Protected m_Commission As Decimal
        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        <DataField("exp_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime
        <DataField("generated"), DataMember(Name:="Generated", EmitDefaultValue:=False)> _
        Protected m_Generated As Boolean
        <DataField("policy_number"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty
        <DataField("rate"), DataMember(Name:="Rate", EmitDefaultValue:=False)> _
        Protected m_Rate As Decimal
        <DataField("agencybilladjustmenttype_id"), DataMember(Name:="AgencyBillAdjustmentType", EmitDefaultValue:=False)> _
        Protected m_AgencyBillAdjustmentType As Integer
        <DataField("appliedtoagencybillstatementdate"), DataMember(Name:="AppliedToAgencyBillStatementDate", EmitDefaultValue:=False)> _
        Protected m_AppliedToAgencyBillStatementDate As InsDateTime
        <DataField("agencycommission_id"), DataMember(Name:="AgencyCommissionID", EmitDefaultValue:=False)> _
        Protected m_AgencyCommissionID As Integer
        <DataField("agencycommissiondetailtype_id"), DataMember(Name:="AgencyCommissionDetailTypeID", EmitDefaultValue:=False)> _
        Protected m_AgencyCommissionDetailTypeID As Integer
        <DataField("client_id"), DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Integer
        <DataField("billingaccount_id"), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Integer
        <DataField("agency_of_record_id"), DataMember(Name:="AgencyOfRecordId", EmitDefaultValue:=False)> _
        Protected m_AgencyOfRecordId As Integer
        <DataField("hide_from_display_flag"), DataMember(Name:="HideFromDisplayFlag", EmitDefaultValue:=False)> _
        Private m_HideFromDisplayFlag As Boolean
        <DataField("display_amount"), DataMember(Name:="DisplayAmount", EmitDefaultValue:=False)> _
        Protected m_DisplayAmount As Decimal
        <DataField("display_balance"), DataMember(Name:="DisplayBalance", EmitDefaultValue:=False)> _
        Protected m_DisplayBalance As Decimal
        ''' <summary>
        ''' This field and m_DifferenceChangeInWrittenPremium are the only ones whose DataField
        ''' attribute carries a second True argument. Copy that argument to a new field only when it
        ''' needs the same handling from the attribute.
        ''' </summary>
        <DataField("login_name", True), DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String = String.Empty
        <DataField("premium_diff_chg_written", True), DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)> _
        Protected m_DifferenceChangeInWrittenPremium As Decimal

#End Region

#Region "Public properties"
        ''' <summary>
        ''' Every property here follows one pattern. The getter returns the field as it stands. The
        ''' setter passes the field, the new value, the property's own name as a string, and True to
        ''' the helper. Keep that string in step with the property name when renaming.
        ''' </summary>
        Public Property AgencyActivityId() As Integer
            Get
                Return m_AgencyActivityId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyActivityId, value, "AgencyActivityId", True)
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                ' Nothing passed here is stored as given. It stays Nothing until the next
                ' serialization callback turns it back into String.Empty.
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property Balance() As Decimal
            Get
                Return m_Balance
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Balance, value, "Balance", True)
            End Set
        End Property
        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The value is stored as passed. Whether it is empty or Nothing only matters to
                ' the callbacks, which switch those two states around serialization.
                SetFieldValue(m_AccountingDate, value, "AccountingDate", True)
            End Set
        End Property
        Public Property AgencyActivityTypeId() As Integer
            Get
                Return m_AgencyActivityTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyActivityTypeId, value, "AgencyActivityTypeId", True)
            End Set
        End Property
        Public Property Reference() As String
            Get
                Return m_Reference
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Reference, value, "Reference", True)
            End Set
        End Property
        Public Property Cleared() As Boolean
            Get
                Return m_Cleared
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Cleared, value, "Cleared", True)
            End Set
        End Property
        Public Property ClearDate() As InsDateTime
            Get
                Return m_ClearDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ClearDate, value, "ClearDate", True)
            End Set
        End Property
        Public Property AmountDue() As Decimal
            Get
                Return m_AmountDue
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AmountDue, value, "AmountDue", True)
            End Set
        End Property
        Public Property CheckItemId() As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property
        Public Property AdjustAgencyActivityId() As Integer
            Get
                Return m_AdjustAgencyActivityId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AdjustAgencyActivityId, value, "AdjustAgencyActivityId", True)
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property
        Public Property AmountPaid() As Decimal
            Get
                Return m_AmountPaid
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AmountPaid, value, "AmountPaid", True)
            End Set
        End Property
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId", True)
            End Set
        End Property
        Public Property BillingCashInSourceId() As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property
        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property
        Public Property Commission() As Decimal
            Get
                Return m_Commission
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Commission, value, "Commission", True)
            End Set
        End Property
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property
        Public Property Generated() As Boolean
            Get
                Return m_Generated
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Generated, value, "Generated", True)
            End Set
        End Property
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
        Public Property Rate() As Decimal
            Get
                Return m_Rate
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Rate, value, "Rate", True)
            End Set
        End Property
        Public Property AgencyBillAdjustmentType() As Integer
            Get
                Return m_AgencyBillAdjustmentType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyBillAdjustmentType, value, "AgencyBillAdjustmentType", True)
            End Set
        End Property
        Public Property AppliedToAgencyBillStatementDate() As InsDateTime
            Get
                Return m_AppliedToAgencyBillStatementDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AppliedToAgencyBillStatementDate, value, "AppliedToAgencyBillStatementDate", True)
            End Set
        End Property
        Public Property AgencyCommissionID() As Integer
            Get
                Return m_AgencyCommissionID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyCommissionID, value, "AgencyCommissionID", True)
            End Set
        End Property
        Public Property AgencyCommissionDetailTypeID() As Integer
            Get
                Return m_AgencyCommissionDetailTypeID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyCommissionDetailTypeID, value, "AgencyCommissionDetailTypeID", True)
            End Set
        End Property
        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClientId, value, "ClientId", True)
            End Set
        End Property
        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property
        Public Property AgencyOfRecordId() As Integer
            Get
                Return m_AgencyOfRecordId
            End Get
            Set(ByVal value As Integer)
                ' Unlike the neighbouring setters, this one calls SetFieldValue2, as do
                ' DisplayAmount and DisplayBalance. Keep the helper each property already uses
                ' when editing.
                SetFieldValue2(m_AgencyOfRecordId, value, "AgencyOfRecordId", True)
            End Set
        End Property
        Public Property HideFromDisplayFlag() As Boolean
            Get
                Return m_HideFromDisplayFlag
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HideFromDisplayFlag, value, "HideFromDisplayFlag", True)
            End Set
        End Property
        Public Property DisplayAmount() As Decimal
            Get
                Return m_DisplayAmount
            End Get
            Set(ByVal value As Decimal)
                ' Shares SetFieldValue2 with DisplayBalance and AgencyOfRecordId. The value is
                ' independent of Amount, and nothing in this class keeps the two in step.
                SetFieldValue2(m_DisplayAmount, value, "DisplayAmount", True)
            End Set
        End Property
        Public Property DisplayBalance() As Decimal
            Get
                Return m_DisplayBalance
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue2(m_DisplayBalance, value, "DisplayBalance", True)
            End Set
        End Property
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LoginName, value, "LoginName", True)
            End Set
        End Property

        ''' <summary>
        ''' Its column carries the extra True flag shared with LoginName, while the setter itself
        ''' uses the ordinary SetFieldValue.
        ''' </summary>
        Public Property DifferenceChangeInWrittenPremium() As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DifferenceChangeInWrittenPremium, value, "DifferenceChangeInWrittenPremium", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs just before the object is written. It moves blank strings to Nothing and empty
        ''' dates to their Nothing state, so EmitDefaultValue:=False leaves them out of the output.
        ''' OnSerializedMethod must run afterwards to undo this on the live object.
        ''' </summary>
        <OnSerializing> _
            Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also matches whitespace-only text. For example, a Description of
            ' three spaces becomes Nothing, is left out of the output, and then reads back as
            ' String.Empty, both here after OnSerializedMethod and on the receiving side.
            If String.IsNullOrWhiteSpace(m_Description) = True Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Reference) = True Then m_Reference = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) = True Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) = True Then m_LoginName = Nothing
            ' Dates are switched through the InsDateTime members rather than by assigning Nothing.
            ' A date whose IsEmpty is true has SetToNothing called for the length of the write.
            If m_AccountingDate.IsEmpty Then m_AccountingDate.SetToNothing()
            If m_ClearDate.IsEmpty Then m_ClearDate.SetToNothing()
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_AppliedToAgencyBillStatementDate.IsEmpty Then m_AppliedToAgencyBillStatementDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write and reverses OnSerializingMethod on the sender's own object.
        ''' Without it, the object would keep Nothing in the blank strings and the Nothing state in
        ''' the empty dates once serialization ended.
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is replaced, so text that was whitespace-only before the write returns
            ' as String.Empty, not as its old content.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            ' A date that IsNothing reports is switched back with SetToEmpty, the reverse of the
            ' IsEmpty and SetToNothing step before the write.
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_ClearDate.IsNothing Then m_ClearDate.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_AppliedToAgencyBillStatementDate.IsNothing Then m_AppliedToAgencyBillStatementDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after a read. Members left out of the stream stay Nothing, because field
        ''' initializers are skipped when the serializer creates the object. The same restore as
        ''' OnSerializedMethod is therefore repeated here, giving received objects the same non-null
        ''' strings as new ones.
        ''' </summary>
        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            ' Dates missing from the stream, or sent in their Nothing state, are switched to empty
            ' so received objects match locally built ones.
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_ClearDate.IsNothing Then m_ClearDate.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_AppliedToAgencyBillStatementDate.IsNothing Then m_AppliedToAgencyBillStatementDate.SetToEmpty()
        End Sub

    End Class

End Namespace
