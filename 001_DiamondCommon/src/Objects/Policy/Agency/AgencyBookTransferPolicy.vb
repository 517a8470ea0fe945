' Holds one policy's row in an agency book transfer: link ids for the transfer and the policy,
' prior, new and current billing account ids, two status ids, and descriptive values such as lob
' and state names, producer name, policy number, policyholder and effective and expiration dates.
' Each property returns its protected field directly and writes through SetFieldValue with its own
' name and True. The three serialization callbacks work as a cycle: OnSerializingMethod turns
' blank strings and empty dates into Nothing just before data contract output, OnSerializedMethod
' turns them back right after, and OnDeserializedMethod does the same repair on a freshly read
' object.
#Region "Imports Statements"

Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy.Agency


    ''' <summary>
    ''' The DataTable string array names agencybooktransfer_id and policy_id, the same two columns
    ''' that back AgencyBookTransferId and PolicyId. DataFieldMissing names added_date, a column
    ''' that has no field in this class. The data contract namespace is part of the wire format, so
    ''' peers exchanging this object must use the same value.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "AgencyBookTransferPolicyLink", "", New String() {"agencybooktransfer_id", "policy_id"})> _
    <DataFieldMissing("added_date")> _
    Public Class AgencyBookTransferPolicy
        Inherits InsTableObject

#Region "Public Constructors"

        ''' <summary>
        ''' Fields start at 0, Nothing or the default InsDateTime. Data contract deserialization
        ''' does not run this constructor, so OnDeserializedMethod repairs strings and dates itself.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue:=False, so an Integer of 0 is left
        ''' out of the serialized output; the reading side still gets 0 because that is the field
        ''' default.
        ''' </summary>
        <DataField("agencybooktransfer_id")> _
        <DataMember(Name:="AgencyBookTransferId", EmitDefaultValue:=False)> _
        Protected m_AgencyBookTransferId As Integer

        ''' <summary>
        ''' Setters here and below hand the field, the property name and True to SetFieldValue
        ''' instead of assigning it. Keep that pattern when adding properties. The fields are
        ''' Protected, so a subclass that writes them directly goes around SetFieldValue.
        ''' </summary>
        Public Property AgencyBookTransferId() As Integer
            Get
                Return m_AgencyBookTransferId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyBookTransferId, Value, "AgencyBookTransferId", True)
            End Set
        End Property

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' PriorBillingAccountId, NewBillingAccountId and the later BillingAccountId map to three
        ''' distinct columns and are set independently; nothing in this class keeps them consistent
        ''' with one another.
        ''' </summary>
        <DataField("priorbillingaccount_id")> _
        <DataMember(Name:="PriorBillingAccountId", EmitDefaultValue:=False)> _
        Protected m_PriorBillingAccountId As Integer

        Public Property PriorBillingAccountId() As Integer
            Get
                Return m_PriorBillingAccountId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PriorBillingAccountId, Value, "PriorBillingAccountId", True)
            End Set
        End Property

        <DataField("newbillingaccount_id")> _
        <DataMember(Name:="NewBillingAccountId", EmitDefaultValue:=False)> _
        Protected m_NewBillingAccountId As Integer

        Public Property NewBillingAccountId() As Integer
            Get
                Return m_NewBillingAccountId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NewBillingAccountId, Value, "NewBillingAccountId", True)
            End Set
        End Property

        ''' <summary>
        ''' The status id and the AgencyBookTransferPolicyStatusDscr text further down are stored
        ''' separately; setting one does not change the other.
        ''' </summary>
        <DataField("agencybooktransferpolicystatus_id")> _
        <DataMember(Name:="AgencyBookTransferPolicyStatusId", EmitDefaultValue:=False)> _
        Protected m_AgencyBookTransferPolicyStatusId As Integer

        Public Property AgencyBookTransferPolicyStatusId() As Integer
            Get
                Return m_AgencyBookTransferPolicyStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyBookTransferPolicyStatusId, Value, "AgencyBookTransferPolicyStatusId", True)
            End Set
        End Property

        <DataField("detailstatuscode_id")> _
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCodeId As Integer

        Public Property DetailStatusCodeId() As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DetailStatusCodeId, Value, "DetailStatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' From here on each DataField passes a second True argument that the columns above do not.
        ''' The properties and serialization callbacks handle these fields the same way as the
        ''' others.
        ''' </summary>
        <DataField("client_id", True)> _
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Integer

        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClientId, Value, "ClientId", True)
            End Set
        End Property

        <DataField("billingaccount_id", True)> _
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Integer

        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingAccountId, Value, "BillingAccountId", True)
            End Set
        End Property

        <DataField("agencybooktransferplan_id", True)> _
        <DataMember(Name:="AgencyBookTransferPlanId", EmitDefaultValue:=False)> _
        Protected m_AgencyBookTransferPlanId As Integer

        Public Property AgencyBookTransferPlanId() As Integer
            Get
                Return m_AgencyBookTransferPlanId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyBookTransferPlanId, Value, "AgencyBookTransferPlanId", True)
            End Set
        End Property

        ''' <summary>
        ''' LobName and the other String fields are the ones the three callbacks normalize, so any
        ''' new String field needs a matching line in each of them.
        ''' </summary>
        <DataField("lobname", True)> _
        <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Protected m_LobName As String

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LobName, Value, "LobName", True)
            End Set
        End Property

        <DataField("statename", True)> _
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Protected m_StateName As String

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StateName, Value, "StateName", True)
            End Set
        End Property

        ''' <summary>
        ''' The storage column agencyproducername and the contract name FromProducerName differ.
        ''' DataField ties the field to storage and DataMember to the contract, so renaming either
        ''' one affects only its own side.
        ''' </summary>
        <DataField("agencyproducername", True)> _
        <DataMember(Name:="FromProducerName", EmitDefaultValue:=False)> _
        Protected m_FromProducerName As String

        Public Property FromProducerName() As String
            Get
                Return m_FromProducerName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FromProducerName, Value, "FromProducerName", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyNumber is read from the current_policy column, not from a column named after the
        ''' property.
        ''' </summary>
        <DataField("current_policy", True)> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        <DataField("policyholdername", True)> _
        <DataMember(Name:="PolicyHolder", EmitDefaultValue:=False)> _
        Protected m_PolicyHolder As String

        Public Property PolicyHolder() As String
            Get
                Return m_PolicyHolder
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyHolder, Value, "PolicyHolder", True)
            End Set
        End Property

        ''' <summary>
        ''' The two InsDateTime fields follow the same pattern as the strings. The callbacks check
        ''' IsEmpty and IsNothing and swap the state with SetToNothing and SetToEmpty.
        ''' </summary>
        <DataField("eff_date", True)> _
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_PolicyEffectiveDate As InsDateTime

        Public Property PolicyEffectiveDate() As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_PolicyEffectiveDate, Value, "PolicyEffectiveDate", True)
            End Set
        End Property

        <DataField("exp_date", True)> _
        <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> _
        Protected m_PolicyExpirationDate As InsDateTime

        Public Property PolicyExpirationDate() As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_PolicyExpirationDate, Value, "PolicyExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' CompanyId, StateId and LobId are stored beside the LobName and StateName text; ids and
        ''' names are independent fields, and setting an id does not refresh its name.
        ''' </summary>
        <DataField("company_id", True)> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id", True)> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        <DataField("lob_id", True)> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LobId, Value, "LobId", True)
            End Set
        End Property

        <DataField("agencybooktransferpolicystatusdscr", True)> _
        <DataMember(Name:="AgencyBookTransferPolicyStatusDscr", EmitDefaultValue:=False)> _
        Protected m_AgencyBookTransferPolicyStatusDscr As String

        Public Property AgencyBookTransferPolicyStatusDscr() As String
            Get
                Return m_AgencyBookTransferPolicyStatusDscr
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AgencyBookTransferPolicyStatusDscr, Value, "AgencyBookTransferPolicyStatusDscr", True)
            End Set
        End Property

#End Region

#Region "Serializable Methods"

        ''' <summary>
        ''' Runs just before the data contract serializer writes the object. Null, empty or
        ''' whitespace-only strings become Nothing, which EmitDefaultValue:=False leaves out of the
        ''' output. For example, m_StateName = "  " is set to Nothing and no StateName element is
        ''' written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_LobName) Then
                m_LobName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FromProducerName) Then
                m_FromProducerName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyHolder) Then
                m_PolicyHolder = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_AgencyBookTransferPolicyStatusDscr) Then
                m_AgencyBookTransferPolicyStatusDscr = Nothing
            End If

            ' Empty dates are moved to InsDateTime's Nothing state in the same step, so dates and
            ' strings are prepared together before any member is written.
            If m_PolicyEffectiveDate.IsEmpty Then m_PolicyEffectiveDate.SetToNothing()
            If m_PolicyExpirationDate.IsEmpty Then m_PolicyExpirationDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs right after writing and undoes OnSerializingMethod on the live object, so callers
        ''' again see String.Empty instead of Nothing. The round trip is lossy for whitespace: a
        ''' StateName of "  " ends up as String.Empty, not the original spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If

            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If

            If m_FromProducerName Is Nothing Then
                m_FromProducerName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_PolicyHolder Is Nothing Then
                m_PolicyHolder = String.Empty
            End If

            If m_AgencyBookTransferPolicyStatusDscr Is Nothing Then
                m_AgencyBookTransferPolicyStatusDscr = String.Empty
            End If

            ' Dates that were set to Nothing before writing return to their empty state, leaving
            ' the in-memory object as it was apart from blank strings.
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after a data contract read. Members missing from the stream, including those left
        ''' out because they were Nothing on the writing side, leave their fields Nothing. This
        ''' turns them into String.Empty so code using the object need not test for Nothing. The
        ''' body matches OnSerializedMethod line for line; keep the two in step.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If

            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If

            If m_FromProducerName Is Nothing Then
                m_FromProducerName = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_PolicyHolder Is Nothing Then
                m_PolicyHolder = String.Empty
            End If

            If m_AgencyBookTransferPolicyStatusDscr Is Nothing Then
                m_AgencyBookTransferPolicyStatusDscr = String.Empty
            End If

            ' Dates absent from the stream also get the empty state, so both date properties
            ' return a usable InsDateTime after a read.
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
