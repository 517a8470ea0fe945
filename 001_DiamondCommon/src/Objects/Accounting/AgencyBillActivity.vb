' Holds one agency bill activity record as a serializable data contract derived from
' InsPolicyObject: amounts, dates, identifiers and adjustment details. Each protected field pairs
' a DataField name with a DataMember name. Each public property returns its field directly and
' routes writes through the inherited SetFieldValue with the property name and True. Three
' serialization callbacks keep five strings and four InsDateTime fields consistent. Before
' writing, blank values are switched to Nothing so EmitDefaultValue False drops them. After
' writing and after reading, they are switched back to String.Empty or the empty date state.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting
    ''' <summary>
    ''' Represents the object for agency bill activities.
    ''' </summary>
    <Serializable(),
      DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyBillActivity
        Inherits InsPolicyObject


        ''' <summary>
        ''' Every DataMember here uses EmitDefaultValue False. An Integer id of 0 is not written,
        ''' and it reads back as 0 because the receiving field keeps its type default. Serialized
        ''' ids therefore round-trip without callbacks.
        ''' </summary>
        <DataField("agencyactivity_id")>
        <DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)>
        Protected m_AgencyActivityId As Integer

        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' The String.Empty initializer only applies to objects built in code. Deserialization does
        ''' not run field initializers, which is why OnDeserializedMethod resets a missing
        ''' Description to String.Empty.
        ''' </summary>
        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("balance")>
        <DataMember(Name:="Balance", EmitDefaultValue:=False)>
        Protected m_Balance As Decimal

        ''' <summary>
        ''' This is a plain Date, not an InsDateTime, so the serialization callbacks never touch it.
        ''' A value equal to the default Date is simply omitted from the output and reads back as
        ''' that same default.
        ''' </summary>
        <DataField("accounting_date")>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)>
        Protected m_AccountingDate As Date

        <DataField("agencyactivitytype_id")>
        <DataMember(Name:="AgencyActivityTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyActivityTypeId As Integer

        <DataField("reference")>
        <DataMember(Name:="Reference", EmitDefaultValue:=False)>
        Protected m_Reference As String = String.Empty

        ''' <summary>
        ''' A False value is omitted from the output and reads back as False, so Cleared needs no
        ''' callback to round-trip.
        ''' </summary>
        <DataField("cleared")>
        <DataMember(Name:="Cleared", EmitDefaultValue:=False)>
        Protected m_Cleared As Boolean

        ''' <summary>
        ''' ClearDate is one of the four InsDateTime fields that the callbacks switch between their
        ''' empty and Nothing states around serialization.
        ''' </summary>
        <DataField("clear_date")>
        <DataMember(Name:="ClearDate", EmitDefaultValue:=False)>
        Protected m_ClearDate As InsDateTime

        <DataField("amount_due")>
        <DataMember(Name:="AmountDue", EmitDefaultValue:=False)>
        Protected m_AmountDue As Decimal

        <DataField("checkitem_id")>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
        Protected m_CheckItemId As Integer

        <DataField("adjust_agencyactivity_id")>
        <DataMember(Name:="AdjustAgencyActivityId", EmitDefaultValue:=False)>
        Protected m_AdjustAgencyActivityId As Integer

        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        <DataField("billmethod_id")>
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Protected m_BillMethodId As Integer

        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        <DataField("amount_paid")>
        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)>
        Protected m_AmountPaid As Decimal

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        <DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Integer

        <DataField("billingcashinsource_id")>
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)>
        Protected m_BillingCashInSourceId As Integer

        <DataField("check_date")>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As InsDateTime

        <DataField("commission")>
        <DataMember(Name:="Commission", EmitDefaultValue:=False)>
        Protected m_Commission As Decimal

        ''' <summary>
        ''' The DataField name eff_date differs from the member name EffectiveDate. Likewise
        ''' exp_date below pairs with ExpirationDate, so renaming one side does not rename the
        ''' other.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime

        <DataField("generated")>
        <DataMember(Name:="Generated", EmitDefaultValue:=False)>
        Protected m_Generated As Boolean

        ''' <summary>
        ''' PolicyNumber is one of five string fields that the callbacks normalize. A
        ''' whitespace-only value such as "  " is written as absent and holds String.Empty
        ''' afterwards.
        ''' </summary>
        <DataField("policy_number")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty

        <DataField("rate")>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)>
        Protected m_Rate As Decimal

        <DataField("paymenttype")>
        <DataMember(Name:="PaymentType", EmitDefaultValue:=False)>
        Protected m_PaymentType As String = String.Empty

        <DataField("agencybilladjustmenttype_id")>
        <DataMember(Name:="AgencyBillAdjustmentTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyBillAdjustmentTypeId As Integer

        <DataField("agencybilladjustmentreasontype_id")>
        <DataMember(Name:="AgencyBillAdjustmentReasonTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyBillAdjustmentReasonTypeId As Integer

        ''' <summary>
        ''' AppliedToAgencyBillStatementDate is the second plain Date field. Like AccountingDate, it
        ''' has no empty state and is left alone by the serialization callbacks.
        ''' </summary>
        <DataField("appliedtoagencybillstatementdate")>
        <DataMember(Name:="AppliedToAgencyBillStatementDate", EmitDefaultValue:=False)>
        Protected m_AppliedToAgencyBillStatementDate As Date

        ''' <summary>
        ''' This field carries the same "balance" DataField name as m_Balance but serializes under
        ''' its own member name, StatementBalance. The DataField name alone therefore does not
        ''' single out one of the two fields.
        ''' </summary>
        <DataField("balance")>
        <DataMember(Name:="StatementBalance", EmitDefaultValue:=False)>
        Protected m_StatementBalance As Decimal

        <DataField("accountingbatch_id")>
        <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)>
        Protected m_AccountingBatchId As Integer

        ''' <summary>
        ''' LoginName is the last of the five strings blanked before serialization and restored to
        ''' String.Empty after it.
        ''' </summary>
        <DataField("login_name", True)>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Protected m_LoginName As String = String.Empty

        <DataField("billinglocation_id")>
        <DataMember(Name:="BillingLocationId", EmitDefaultValue:=False)>
        Protected m_BillingLocationId As Integer

        ''' <summary>
        ''' The getter returns the field as stored. The setter never assigns directly: it passes the
        ''' field, the new value, the property name and True to the inherited SetFieldValue, the
        ''' pattern every property in this class follows.
        ''' </summary>
        Public Property AgencyActivityId As Integer
            Get
                Return Me.m_AgencyActivityId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyActivityId, value, "AgencyActivityId", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return Me.m_Description
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Balance As Decimal
            Get
                Return Me.m_Balance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Balance, value, "Balance", True)
            End Set
        End Property

        ''' <summary>
        ''' In Visual Basic the property type DateTime and the field type Date are the same
        ''' System.DateTime, so no conversion takes place.
        ''' </summary>
        Public Property AccountingDate As DateTime
            Get
                Return Me.m_AccountingDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Me.m_AccountingDate, value, "AccountingDate", True)
            End Set
        End Property

        Public Property AgencyActivityTypeId As Integer
            Get
                Return Me.m_AgencyActivityTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyActivityTypeId, value, "AgencyActivityTypeId", True)
            End Set
        End Property

        Public Property Reference As String
            Get
                Return Me.m_Reference
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Reference, value, "Reference", True)
            End Set
        End Property

        Public Property Cleared As Boolean
            Get
                Return Me.m_Cleared
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_Cleared, value, "Cleared", True)
            End Set
        End Property

        Public Property ClearDate As InsDateTime
            Get
                Return Me.m_ClearDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_ClearDate, value, "ClearDate", True)
            End Set
        End Property

        Public Property AmountDue As Decimal
            Get
                Return Me.m_AmountDue
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_AmountDue, value, "AmountDue", True)
            End Set
        End Property

        Public Property CheckItemId As Integer
            Get
                Return Me.m_CheckItemId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

        Public Property AdjustAgencyActivityId As Integer
            Get
                Return Me.m_AdjustAgencyActivityId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AdjustAgencyActivityId, value, "AdjustAgencyActivityId", True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property BillMethodId As Integer
            Get
                Return Me.m_BillMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return Me.m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property AmountPaid As Decimal
            Get
                Return Me.m_AmountPaid
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_AmountPaid, value, "AmountPaid", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property AgencyProducerId As Integer
            Get
                Return Me.m_AgencyProducerId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyProducerId, value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property BillingCashInSourceId As Integer
            Get
                Return Me.m_BillingCashInSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                Return Me.m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

        Public Property Commission As Decimal
            Get
                Return Me.m_Commission
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Commission, value, "Commission", True)
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate As InsDateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property Generated As Boolean
            Get
                Return Me.m_Generated
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_Generated, value, "Generated", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property Rate As Decimal
            Get
                Return Me.m_Rate
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Rate, value, "Rate", True)
            End Set
        End Property

        Public Property PaymentType As String
            Get
                Return Me.m_PaymentType
            End Get
            Set(value As String)
                SetFieldValue(Me.m_PaymentType, value, "PaymentType", True)
            End Set
        End Property

        Public Property AgencyBillAdjustmentTypeId As Integer
            Get
                Return Me.m_AgencyBillAdjustmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyBillAdjustmentTypeId, value, "AgencyBillAdjustmentTypeId", True)
            End Set
        End Property

        Public Property AgencyBillAdjustmentReasonTypeId As Integer
            Get
                Return Me.m_AgencyBillAdjustmentReasonTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyBillAdjustmentReasonTypeId, value, "AgencyBillAdjustmentReasonTypeId", True)
            End Set
        End Property

        Public Property AppliedToAgencyBillStatementDate As DateTime
            Get
                Return Me.m_AppliedToAgencyBillStatementDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Me.m_AppliedToAgencyBillStatementDate, value, "AppliedToAgencyBillStatementDate", True)
            End Set
        End Property

        ''' <summary>
        ''' StatementBalance is stored separately from Balance. No property here derives either
        ''' value from the other, so callers set each one themselves.
        ''' </summary>
        Public Property StatementBalance As Decimal
            Get
                Return Me.m_StatementBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_StatementBalance, value, "StatementBalance", True)
            End Set
        End Property

        Public Property AccountingBatchId As Integer
            Get
                Return Me.m_AccountingBatchId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AccountingBatchId, value, "AccountingBatchId", True)
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return Me.m_LoginName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_LoginName, value, "LoginName", True)
            End Set
        End Property

        Public Property BillingLocationId As Integer
            Get
                Return Me.m_BillingLocationId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_BillingLocationId, value, "BillingLocationId", True)
            End Set
        End Property

#Region "Serialization events"
        ''' <summary>
        ''' Runs just before the instance is written. Each of the five strings that is Nothing,
        ''' empty or whitespace becomes Nothing, and each empty InsDateTime is put in its Nothing
        ''' state. EmitDefaultValue False then leaves these members out instead of writing blank
        ''' values. For example, Reference = " " becomes Nothing and no Reference member is emitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is used rather than IsNullOrEmpty, so whitespace-only text is
            ' dropped as well. That text reads as String.Empty after the round trip, not as its
            ' original spaces.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Reference) Then Me.m_Reference = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PaymentType) Then Me.m_PaymentType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_LoginName) Then Me.m_LoginName = Nothing
            ' Only the four InsDateTime fields get this treatment. AccountingDate and
            ' AppliedToAgencyBillStatementDate are plain Date values and are serialized as they
            ' stand.
            If Me.m_ClearDate.IsEmpty Then Me.m_ClearDate.SetToNothing()
            If Me.m_CheckDate.IsEmpty Then Me.m_CheckDate.SetToNothing()
            If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
            If Me.m_ExpirationDate.IsEmpty Then Me.m_ExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and undoes OnSerializingMethod on the live object, so
        ''' properties return String.Empty and empty dates again instead of Nothing. Without this
        ''' step, serializing an object would leave its blank strings as Nothing for every later
        ''' caller. Whitespace-only strings are not restored and stay String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_Reference Is Nothing Then Me.m_Reference = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_PaymentType Is Nothing Then Me.m_PaymentType = String.Empty
            If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
            ' This mirrors the pre-serialization switch: each date that was put in its Nothing
            ' state goes back to its empty state.
            If Me.m_ClearDate.IsNothing Then Me.m_ClearDate.SetToEmpty()
            If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after the instance is read. Field initializers do not run during deserialization,
        ''' and an omitted string member leaves its field Nothing. Each of the five strings is
        ''' therefore reset to String.Empty, and each InsDateTime in its Nothing state is set to its
        ''' empty state. The received object then matches the sender's object after
        ''' OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_Reference Is Nothing Then Me.m_Reference = String.Empty
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_PaymentType Is Nothing Then Me.m_PaymentType = String.Empty
            If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
            ' Omitted or Nothing-state dates become empty here, matching the empty dates the
            ' sender had before OnSerializingMethod switched them.
            If Me.m_ClearDate.IsNothing Then Me.m_ClearDate.SetToEmpty()
            If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
        End Sub
#End Region
    End Class
End Namespace
