' Carries a read-only snapshot of one policy: identifiers, agency and billing values, dates,
' status texts and flags, plus lazily created collections of claim, installment, invoice,
' policyholder and transaction views. Every property except AdditionalTransactionInformation has
' only a getter, so values reach the fields through the DataField mappings or through data
' contract deserialization. The three serialization hooks share the nine initialized string
' fields. Before writing, blank strings become Nothing so EmitDefaultValue:=False leaves them out.
' After writing and after reading, Nothing becomes String.Empty again.
' PendingPolicyTransactionCount derives its count from the Transactions collection.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ClientInformation

<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(ClaimView)), KnownType(GetType(InstallmentView)), KnownType(GetType(InvoiceView)), KnownType(GetType(PaymentView)), _
    KnownType(GetType(PolicyTransactionView)), KnownType(GetType(PolicyholderView))> _
Partial Public Class PolicyView
    Inherits InsObject

    ' Constructors

    Public Sub New()
        MyBase.New()
    End Sub

#Region " Fields "

#Region " Fields - Protected "

    ''' <summary>
    ''' This field has no initializer and the serialization hooks skip it, so unlike the other
    ''' strings it can read Nothing. It is also the only field behind a public setter.
    ''' </summary>
    <DataField("additional_transaction_information", True)> _
    <DataMember(Name:="AdditionalTransactionInformation", EmitDefaultValue:=False)> _
    Protected m_AdditionalTransactionInformation As String
    <DataField("agencygroup_id", True)> _
    <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)> _
    Protected m_AgencyGroupId As Integer
    <DataField("agency_id", True)> _
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Protected m_AgencyId As Integer
    <DataField("avs_client_code", True)> _
    <DataMember(Name:="AVSClientCode", EmitDefaultValue:=False)> _
    Protected m_AVSClientCode As String
    <DataField("billingaccount_id", True)> _
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
    Protected m_BillingAccountId As Integer
    ''' <summary>
    ''' The String.Empty initializer covers new instances only. Deserialization does not run field
    ''' initializers, so OnDeserializedMethod has to set String.Empty again when this member is
    ''' omitted.
    ''' </summary>
    <DataField("currentstatusdscr")> _
    <DataMember(Name:="CurrentStatusDescription", EmitDefaultValue:=False)> _
    Protected m_CurrentStatusDescription As String = String.Empty
    <DataField("policy_id")> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    ''' <summary>
    ''' The contract name PolicyStatusCode differs from the DataField name policystatuscode_id.
    ''' Renaming either one does not rename the other.
    ''' </summary>
    <DataField("policystatuscode_id", True)> _
    <DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)> _
    Protected m_PolicyStatusCode As Integer

#End Region

#Region " Fields - Private "

    <DataField("activeimage_num")> _
    <DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)> _
    Private m_ActiveImageNumber As Integer
    ''' <summary>
    ''' The DataField name is just code while the contract name is AgencyCode, so the two sides must
    ''' be changed separately.
    ''' </summary>
    <DataField("code")> _
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
    Private m_AgencyCode As String = String.Empty
    <DataField("billinginvoice_num")> _
    <DataMember(Name:="BillingInvoiceNumber", EmitDefaultValue:=False)> _
    Private m_BillingInvoiceNumber As Integer
    <DataField("cancelled")> _
    <DataMember(Name:="Cancelled", EmitDefaultValue:=False)> _
    Private m_Cancelled As Boolean
    <DataField("client_id")> _
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Private m_ClientId As Integer
    <DataField("current_outstanding_amount")> _
    <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
    Private m_CurrentOutstandingAmount As Decimal
    ''' <summary>
    ''' Date fields default to Date.MinValue. Under EmitDefaultValue:=False a date never set is left
    ''' out of the output and reads back as Date.MinValue.
    ''' </summary>
    <DataField("due_date")> _
    <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
    Private m_DueDate As Date
    <DataField("eff_date")> _
    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
    Private m_EffectiveDate As Date
    <DataField("exp_date")> _
    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
    Private m_ExpirationDate As Date
    ''' <summary>
    ''' This reads the DataField named description but is published as ImageStatusDescription. It is
    ''' separate from StatusDescription (statusdscr) and CurrentStatusDescription
    ''' (currentstatusdscr).
    ''' </summary>
    <DataField("description")> _
    <DataMember(Name:="ImageStatusDescription", EmitDefaultValue:=False)> _
    Private m_ImageStatusDescription As String = String.Empty
    <DataField("is_account_billed")> _
    <DataMember(Name:="IsAccountBilled", EmitDefaultValue:=False)> _
    Private m_IsAccountBilled As Boolean
    <DataField("lastimage_num")> _
    <DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)> _
    Private m_LastImageNumber As Integer
    ''' <summary>
    ''' The DataMember name uses this same LineOfBuiness spelling, so correcting the field or
    ''' property name would not change the wire name, but changing the DataMember name would.
    ''' </summary>
    <DataField("lobname")> _
    <DataMember(Name:="LineOfBuiness", EmitDefaultValue:=False)> _
    Private m_LineOfBuiness As String = String.Empty
    <DataField("policycurrentstatus_id")> _
    <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
    Private m_PolicyCurrentStatusId As Integer
    ''' <summary>
    ''' The PolicyNumber text comes from the DataField named policy and is separate from the integer
    ''' PolicyId.
    ''' </summary>
    <DataField("policy")> _
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
    Private m_PolicyNumber As String = String.Empty
    <DataField("printed")> _
    <DataMember(Name:="Printed", EmitDefaultValue:=False)> _
    Private m_Printed As Boolean
    <DataField("state")> _
    <DataMember(Name:="State", EmitDefaultValue:=False)> _
    Private m_State As String = String.Empty
    <DataField("status")> _
    <DataMember(Name:="Status", EmitDefaultValue:=False)> _
    Private m_Status As String = String.Empty
    <DataField("statusdscr")> _
    <DataMember(Name:="StatusDescription", EmitDefaultValue:=False)> _
    Private m_StatusDescription As String = String.Empty
    <DataField("version_id")> _
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer
    <DataField("trans_users_id")> _
    <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)> _
    Private m_TransactionUsersId As Integer
    ''' <summary>
    ''' The child collections carry a DataMember but no DataField. Each stays Nothing until its
    ''' getter first runs, so a collection never read is left out of the output under
    ''' EmitDefaultValue:=False.
    ''' </summary>
    <DataMember(Name:="Claims", EmitDefaultValue:=False)>
    Private m_Claims As InsCollection(Of ClaimView)
    <DataMember(Name:="Installments", EmitDefaultValue:=False)>
    Private m_Installments As InsCollection(Of InstallmentView)
    <DataMember(Name:="Invoices", EmitDefaultValue:=False)>
    Private m_Invoices As InsCollection(Of InvoiceView)
    <DataMember(Name:="Policyholders", EmitDefaultValue:=False)>
    Private m_Policyholders As InsCollection(Of PolicyholderView)
    <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
    Private m_Transactions As InsCollection(Of PolicyTransactionView)

#End Region

#End Region

#Region " Properties "

    Public ReadOnly Property ActiveImageNumber As Integer
        Get
            Return Me.m_ActiveImageNumber
        End Get
    End Property

    Public ReadOnly Property AgencyCode As String
        Get
            Return Me.m_AgencyCode
        End Get
    End Property

    Public ReadOnly Property AgencyGroupId As Integer
        Get
            Return Me.m_AgencyGroupId
        End Get
    End Property

    Public ReadOnly Property AgencyId As Integer
        Get
            Return Me.m_AgencyId
        End Get
    End Property

    Public ReadOnly Property AVSClientCode As String
        Get
            Return Me.m_AVSClientCode
        End Get
    End Property

    Public ReadOnly Property BillingAccountId As Integer
        Get
            Return Me.m_BillingAccountId
        End Get
    End Property

    Public ReadOnly Property BillingInvoiceNumber As Integer
        Get
            Return Me.m_BillingInvoiceNumber
        End Get
    End Property

    Public ReadOnly Property Cancelled As Boolean
        Get
            Return Me.m_Cancelled
        End Get
    End Property

    Public ReadOnly Property Claims As InsCollection(Of ClaimView)
        Get
            ' The first read creates an empty collection, so callers never receive Nothing. All
            ' five collection getters pass the same False argument to the InsCollection
            ' constructor.
            If Me.m_Claims Is Nothing Then
                Me.m_Claims = New InsCollection(Of ClaimView)(False)
            End If

            Return Me.m_Claims
        End Get
    End Property

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property CurrentOutstandingAmount As Decimal
        Get
            Return Me.m_CurrentOutstandingAmount
        End Get
    End Property

    Public ReadOnly Property CurrentStatusDescription As String
        Get
            Return Me.m_CurrentStatusDescription
        End Get
    End Property

    Public ReadOnly Property DueDate As Date
        Get
            Return Me.m_DueDate
        End Get
    End Property

    Public ReadOnly Property EffectiveDate As Date
        Get
            Return Me.m_EffectiveDate
        End Get
    End Property

    Public ReadOnly Property ExpirationDate As Date
        Get
            Return Me.m_ExpirationDate
        End Get
    End Property

    Public ReadOnly Property ImageStatusDescription As String
        Get
            Return Me.m_ImageStatusDescription
        End Get
    End Property

    Public ReadOnly Property Installments As InsCollection(Of InstallmentView)
        Get
            If Me.m_Installments Is Nothing Then
                Me.m_Installments = New InsCollection(Of InstallmentView)(False)
            End If

            Return Me.m_Installments
        End Get
    End Property

    Public ReadOnly Property Invoices As InsCollection(Of InvoiceView)
        Get
            If Me.m_Invoices Is Nothing Then
                Me.m_Invoices = New InsCollection(Of InvoiceView)(False)
            End If

            Return Me.m_Invoices
        End Get
    End Property

    Public ReadOnly Property IsAccountBilled As Boolean
        Get
            Return Me.m_IsAccountBilled
        End Get
    End Property

    Public ReadOnly Property LastImageNumber As Integer
        Get
            Return Me.m_LastImageNumber
        End Get
    End Property

    Public ReadOnly Property LineOfBuiness As String
        Get
            Return Me.m_LineOfBuiness
        End Get
    End Property

    ''' <summary>
    ''' Counts the transactions whose PolicyStatusCodeId matches 4, 12 or 15. For example,
    ''' transactions with status ids 4, 7 and 15 count the first and third, returning 2. An empty
    ''' collection returns 0.
    ''' </summary>
    Public ReadOnly Property PendingPolicyTransactionCount As Integer
        Get
            Dim count As Integer = 0

            ' The SafeCount check skips the loop when there are no transactions. Transactions
            ' itself cannot be Nothing here because its getter creates the collection on demand.
            If Me.Transactions.SafeCount > 0 Then
                ' Each pass reads Me.Transactions again. After the first call this returns the
                ' same stored collection, so the indexes stay consistent with Count.
                For index As Integer = 0 To Me.Transactions.Count - 1
                    If Me.Transactions(index).PolicyStatusCodeId.Matches(4, 12, 15) Then
                        count += 1
                    End If
                Next
            End If

            Return count
        End Get
    End Property

    Public ReadOnly Property PolicyCurrentStatusId As Integer
        Get
            Return Me.m_PolicyCurrentStatusId
        End Get
    End Property

    Public ReadOnly Property Policyholders As InsCollection(Of PolicyholderView)
        Get
            If Me.m_Policyholders Is Nothing Then
                Me.m_Policyholders = New InsCollection(Of PolicyholderView)(False)
            End If

            Return Me.m_Policyholders
        End Get
    End Property

    Public ReadOnly Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
    End Property

    Public ReadOnly Property PolicyNumber As String
        Get
            Return Me.m_PolicyNumber
        End Get
    End Property

    Public ReadOnly Property PolicyStatusCode As Integer
        Get
            Return Me.m_PolicyStatusCode
        End Get
    End Property

    Public ReadOnly Property Printed As Boolean
        Get
            Return Me.m_Printed
        End Get
    End Property

    Public ReadOnly Property State As String
        Get
            Return Me.m_State
        End Get
    End Property

    Public ReadOnly Property Status As String
        Get
            Return Me.m_Status
        End Get
    End Property

    Public ReadOnly Property StatusDescription As String
        Get
            Return Me.m_StatusDescription
        End Get
    End Property

    Public ReadOnly Property Transactions As InsCollection(Of PolicyTransactionView)
        Get
            ' Reading PendingPolicyTransactionCount goes through this getter, so computing the
            ' count also creates an empty collection if none was loaded.
            If Me.m_Transactions Is Nothing Then
                Me.m_Transactions = New InsCollection(Of PolicyTransactionView)(False)
            End If

            Return Me.m_Transactions
        End Get
    End Property

    Public ReadOnly Property VersionId As Integer
        Get
            Return Me.m_VersionId
        End Get
    End Property

    Public ReadOnly Property TransactionUsersId As Integer
        Get
            Return Me.m_TransactionUsersId
        End Get
    End Property

    ''' <summary>
    ''' This is the only settable property. It hands the field, the new value, the property name and
    ''' True to the base SetFieldValue helper instead of assigning the field directly.
    ''' </summary>
    Public Overloads Property AdditionalTransactionInformation As String
        Get
            Return Me.m_AdditionalTransactionInformation
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(Me.m_AdditionalTransactionInformation, value, "AdditionalTransactionInformation", True)
        End Set
    End Property

#End Region

#Region " DataContract Support Methods "

    ''' <summary>
    ''' Runs just before writing and turns empty or whitespace-only strings into Nothing so
    ''' EmitDefaultValue:=False drops them. A State of three spaces is therefore written as absent.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_AgencyCode) Then Me.m_AgencyCode = Nothing
        If String.IsNullOrWhiteSpace(Me.m_AVSClientCode) Then Me.m_AVSClientCode = Nothing
        If String.IsNullOrWhiteSpace(Me.m_CurrentStatusDescription) Then Me.m_CurrentStatusDescription = Nothing
        If String.IsNullOrWhiteSpace(Me.m_ImageStatusDescription) Then Me.m_ImageStatusDescription = Nothing
        If String.IsNullOrWhiteSpace(Me.m_LineOfBuiness) Then Me.m_LineOfBuiness = Nothing
        If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Status) Then Me.m_Status = Nothing
        If String.IsNullOrWhiteSpace(Me.m_StatusDescription) Then Me.m_StatusDescription = Nothing
    End Sub

    ''' <summary>
    ''' Runs right after writing and turns the Nothing values back into String.Empty so the live
    ''' object keeps non-Nothing strings. Whitespace is not restored, so three spaces come back as
    ''' String.Empty.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_AgencyCode Is Nothing Then Me.m_AgencyCode = String.Empty
        If Me.m_AVSClientCode Is Nothing Then Me.m_AVSClientCode = String.Empty
        If Me.m_CurrentStatusDescription Is Nothing Then Me.m_CurrentStatusDescription = String.Empty
        If Me.m_ImageStatusDescription Is Nothing Then Me.m_ImageStatusDescription = String.Empty
        If Me.m_LineOfBuiness Is Nothing Then Me.m_LineOfBuiness = String.Empty
        If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        If Me.m_State Is Nothing Then Me.m_State = String.Empty
        If Me.m_Status Is Nothing Then Me.m_Status = String.Empty
        If Me.m_StatusDescription Is Nothing Then Me.m_StatusDescription = String.Empty
    End Sub

    ''' <summary>
    ''' Runs after reading. An omitted member leaves its field Nothing because initializers did not
    ''' run, so each of these nine strings is set to String.Empty and their getters keep returning
    ''' non-Nothing values.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_AgencyCode Is Nothing Then Me.m_AgencyCode = String.Empty
        If Me.m_AVSClientCode Is Nothing Then Me.m_AVSClientCode = String.Empty
        If Me.m_CurrentStatusDescription Is Nothing Then Me.m_CurrentStatusDescription = String.Empty
        If Me.m_ImageStatusDescription Is Nothing Then Me.m_ImageStatusDescription = String.Empty
        If Me.m_LineOfBuiness Is Nothing Then Me.m_LineOfBuiness = String.Empty
        If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        If Me.m_State Is Nothing Then Me.m_State = String.Empty
        If Me.m_Status Is Nothing Then Me.m_Status = String.Empty
        If Me.m_StatusDescription Is Nothing Then Me.m_StatusDescription = String.Empty
    End Sub

#End Region

End Class

End Namespace
