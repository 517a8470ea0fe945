' Represents one EftRecords row, bound through class attributes to that table with eftrecords_id
' as its key, and serializable as a data contract. Its fields cover the EFT account, transaction
' code, amount, due/send/export dates and status. They also hold links to a payment policy,
' billing cash number, agency and agency activity, claim details, billing account and agency
' resweep. Getters return their fields, and setters pass field, value, property name and True to
' the inherited SetFieldValue. The constructor and three serialization callbacks move blank
' strings and empty dates to Nothing for writing, then back to empty after writing and after
' reading.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Billing

    ''' <summary>
    ''' The table name EftRecords appears in both DataTable and DataLoader. The id column
    ''' eftrecords_id appears in DataTable twice, as the id and as the one entry of the key array,
    ''' and again on m_EftRecordId, so a rename has to touch each place.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "EftRecords", "eftrecords_id", {"eftrecords_id"})>
    <DataLoader("Connection_Company", "EftRecords")>
    <DataFieldMissing({"current_policy"})>
    Public Class EftRecord
        Inherits InsTableObject

        ''' <summary>
        ''' Most fields are Private, but the five claim fields and m_CurrentPolicy are Protected, so
        ''' a derived class can write them directly without SetFieldValue. With EmitDefaultValue
        ''' False, any field holding 0, False or Nothing is left out of the output, so Status False
        ''' or ExportStatusId 0 cannot be told apart from an absent member on read.
        ''' </summary>
        <DataField("eftrecords_id"), DataMember(Name:="EftRecordId", EmitDefaultValue:=False)> Private m_EftRecordId As Integer
        <DataField("eftaccount_id"), DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> Private m_EftAccountId As Integer
        <DataField("trancode"), DataMember(Name:="TransactionCode", EmitDefaultValue:=False)> Private m_TransactionCode As Integer
        <DataField("policy_info"), DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)> Private m_PolicyInfo As String
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> Private m_Amount As Decimal
        <DataField("due_date"), DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        <DataField("send_date"), DataMember(Name:="SendDate", EmitDefaultValue:=False)> Private m_SendDate As InsDateTime
        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> Private m_Status As Boolean
        <DataField("exportstatus_id"), DataMember(Name:="ExportStatusId", EmitDefaultValue:=False)> Private m_ExportStatusId As Integer
        <DataField("export_date"), DataMember(Name:="ExportDate", EmitDefaultValue:=False)> Private m_ExportDate As InsDateTime
        <DataField("payment_policy_id"), DataMember(Name:="PaymentPolicyId", EmitDefaultValue:=False)> Private m_PaymentPolicyId As Integer
        <DataField("billingcash_num"), DataMember(Name:="BillingCashNumber", EmitDefaultValue:=False)> Private m_BillingCashNumber As Integer

        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        <DataField("agencyactivity_id"), DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)> Private m_AgencyActivityId As Integer
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num"), DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Protected m_ClaimTransactionNum As Integer
        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Integer
        <DataField("billingaccount_id"), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Integer
        <DataField("current_policy"), DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> Protected m_CurrentPolicy As String
        <DataField("eftagencyresweep_id"), DataMember(Name:="EftAgencyResweepId", EmitDefaultValue:=False)> Private m_EftAgencyResweepId As Integer

        ''' <summary>
        ''' Only m_CurrentPolicy is set here. m_PolicyInfo stays Nothing after construction and
        ''' becomes String.Empty only once OnSerializedMethod or OnDeserializedMethod has run.
        ''' </summary>
        Public Sub New()
            m_CurrentPolicy = String.Empty
        End Sub

        ''' <summary>
        ''' This is the key column named in DataTable, yet its setter calls SetFieldValue exactly as
        ''' the ordinary fields do.
        ''' </summary>
        Public Property EftRecordId As Integer
            Get
                Return m_EftRecordId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EftRecordId, value, "EftRecordId", True)
            End Set
        End Property

        Public Property EftAccountId As Integer
            Get
                Return m_EftAccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EftAccountId, value, "EftAccountId", True)
            End Set
        End Property

        Public Property TransactionCode As Integer
            Get
                Return m_TransactionCode
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionCode, value, "TransactionCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a new instance, since the constructor leaves m_PolicyInfo unset;
        ''' don't assume a string here until it has been assigned or serialized.
        ''' </summary>
        Public Property PolicyInfo As String
            Get
                Return m_PolicyInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyInfo, value, "PolicyInfo", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        Public Property SendDate As InsDateTime
            Get
                Return m_SendDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_SendDate, value, "SendDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Status is a Boolean here, unlike the String Status of AccountHistory. False is its
        ''' default, so it is not emitted.
        ''' </summary>
        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property ExportStatusId As Integer
            Get
                Return m_ExportStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ExportStatusId, value, "ExportStatusId", True)
            End Set
        End Property

        Public Property ExportDate As InsDateTime
            Get
                Return m_ExportDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExportDate, value, "ExportDate", True)
            End Set
        End Property

        Public Property PaymentPolicyId As Integer
            Get
                Return m_PaymentPolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PaymentPolicyId, value, "PaymentPolicyId", True)
            End Set
        End Property

        Public Property BillingCashNumber As Integer
            Get
                Return m_BillingCashNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingCashNumber, value, "BillingCashNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The setters of AgencyId, AgencyActivityId and CurrentPolicy omit ByVal, which Visual
        ''' Basic applies by default, so they behave like the others.
        ''' </summary>
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyActivityId As Integer
            Get
                Return m_AgencyActivityId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyActivityId, value, "AgencyActivityId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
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
        ''' Bound to current_policy, the column also listed in the class's DataFieldMissing
        ''' attribute. Its setter can store Nothing, which becomes String.Empty through the
        ''' callbacks at the next serialization.
        ''' </summary>
        Public Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy", True)
            End Set
        End Property

        Public Property EftAgencyResweepId As Integer
            Get
                Return m_EftAgencyResweepId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EftAgencyResweepId, value, "EftAgencyResweepId", True)
            End Set
        End Property

#Region "Serialization Events"

        ''' <summary>
        ''' Before writing, an empty or whitespace-only PolicyInfo or CurrentPolicy becomes Nothing
        ''' and the three empty dates are switched by SetToNothing, so EmitDefaultValue False omits
        ''' them. For example, a CurrentPolicy of "  " is not written, and OnSerializedMethod then
        ''' leaves it as String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyInfo) Then m_PolicyInfo = Nothing

            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_SendDate.IsEmpty Then m_SendDate.SetToNothing()
            If m_ExportDate.IsEmpty Then m_ExportDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
        End Sub

        ''' <summary>
        ''' Right after writing, this restores String.Empty and empty dates so callers keep working
        ''' with non-Nothing values. As a side effect of serializing, a PolicyInfo that was never
        ''' set changes from Nothing to String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyInfo Is Nothing Then m_PolicyInfo = String.Empty

            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_SendDate.IsNothing Then m_SendDate.SetToEmpty()
            If m_ExportDate.IsNothing Then m_ExportDate.SetToEmpty()
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, fields missing from the payload hold neither the constructor's value nor
        ''' any string, since data-contract deserialization does not run New. This step sets them to
        ''' String.Empty and empty dates. The Integer, Decimal and Boolean fields need no such step,
        ''' because an omitted member already reads back as 0 or False.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyInfo Is Nothing Then m_PolicyInfo = String.Empty

            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_SendDate.IsNothing Then m_SendDate.SetToEmpty()
            If m_ExportDate.IsNothing Then m_ExportDate.SetToEmpty()
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
        End Sub

#End Region

    End Class

End Namespace
