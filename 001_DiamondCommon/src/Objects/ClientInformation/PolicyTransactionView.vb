' Holds one policy transaction's values (type, category, date, status, policy number, description,
' written premium change, billing activity order, user, policy status code, agency, payor) for
' data contract transfer. It derives from InsPolicyObject, while the other view types here derive
' from InsObject. The constructor sets eight string fields to empty. Three serialization callbacks
' keep that rule: blanks are dropped from the output, and empty strings are restored in memory
' after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.ClientInformation

    ''' <summary>
    ''' Represents a policy transaction. Instances of this class are immutable.
    ''' </summary>
    ''' <remarks>This object is a simulated view for storing policy transaction data.</remarks>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyTransactionView
        Inherits InsPolicyObject

        ''' <summary>
        ''' Sets each of the eight strings that the callbacks below handle, so none is Nothing on a
        ''' new instance.
        ''' </summary>
        Public Sub New()
            m_TransactionType = String.Empty
            m_Category = String.Empty
            m_Status = String.Empty
            m_PolicyNumber = String.Empty
            m_Description = String.Empty
            m_LoginName = String.Empty
            m_PayorAddress = String.Empty
            m_PayorName = String.Empty
        End Sub

        <DataField("type", True)>
        <DataMember(Name:="TransactionType", EmitDefaultValue:=False)>
        Private m_TransactionType As String
        Public ReadOnly Property TransactionType As String
            Get
                Return m_TransactionType
            End Get
        End Property

        <DataField("category", True)>
        <DataMember(Name:="Category", EmitDefaultValue:=False)>
        Private m_Category As String
        Public ReadOnly Property Category As String
            Get
                Return m_Category
            End Get
        End Property

        ''' <summary>
        ''' A default Date is omitted when serializing and comes back as the default Date.
        ''' </summary>
        <DataField("date", True)>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
        Private m_TransactionDate As Date
        Public ReadOnly Property TransactionDate As Date
            Get
                Return m_TransactionDate
            End Get
        End Property

        <DataField("status", True)>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Private m_Status As String
        Public ReadOnly Property Status As String
            Get
                Return m_Status
            End Get
        End Property

        <DataField("policy", True)>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String
        Public ReadOnly Property Description As String
            Get
                Return m_Description
            End Get
        End Property

        ''' <summary>
        ''' Protected, so a derived class can set it; a zero change is omitted from serialized
        ''' output and reads back as 0.
        ''' </summary>
        <DataField("premium_diff_chg_written", True)>
        <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_DifferenceChangeInWrittenPremium As Decimal
        Public ReadOnly Property DifferenceChangeInWrittenPremium As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
        End Property

        ''' <summary>
        ''' A zero order is omitted when writing, so after a read an order of 0 and a missing order
        ''' look the same.
        ''' </summary>
        <DataField("billingactivityorder", True)>
        <DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)>
        Private m_BillingActivityOrder As Integer
        Public ReadOnly Property BillingActivityOrder As Integer
            Get
                Return m_BillingActivityOrder
            End Get
        End Property

        <DataField("users_id", True)>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserId As Integer
        Public ReadOnly Property UserId As Integer
            Get
                Return m_UserId
            End Get
        End Property

        <DataField("login_name", True)>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Private m_LoginName As String
        Public ReadOnly Property LoginName As String
            Get
                Return m_LoginName
            End Get
        End Property

        <DataField("policystatuscode_id", True)>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Private m_PolicyStatusCodeId As Integer
        Public ReadOnly Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
        End Property

        ''' <summary>
        ''' Protected like the premium field and AgencyGroupId, so derived classes can assign agency
        ''' values; the other fields in this class are Private.
        ''' </summary>
        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public ReadOnly Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
        End Property

        <DataField("agencygroup_id", True)>
        <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
        Protected m_AgencyGroupId As Integer
        Public ReadOnly Property AgencyGroupId As Integer
            Get
                Return m_AgencyGroupId
            End Get
        End Property

        ''' <summary>
        ''' Payor text follows the same rule as the other strings: empty in memory, omitted from
        ''' output when blank.
        ''' </summary>
        <DataField("payor_address")>
        <DataMember(Name:="PayorAddress", EmitDefaultValue:=False)>
        Private m_PayorAddress As String
        Public ReadOnly Property PayorAddress As String
            Get
                Return m_PayorAddress
            End Get
        End Property

        <DataField("payor_name")>
        <DataMember(Name:="PayorName", EmitDefaultValue:=False)>
        Private m_PayorName As String
        Public ReadOnly Property PayorName As String
            Get
                Return m_PayorName
            End Get
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each blank or whitespace-only string becomes Nothing so EmitDefaultValue False
            ' leaves it out; e.g. a Status of " " is not written.
            If String.IsNullOrWhiteSpace(m_TransactionType) Then m_TransactionType = Nothing
            If String.IsNullOrWhiteSpace(m_Category) Then m_Category = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_PayorAddress) Then m_PayorAddress = Nothing
            If String.IsNullOrWhiteSpace(m_PayorName) Then m_PayorName = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns each Nothing back into an empty string, so the
            ' whitespace Status above is now empty rather than a space.
            If m_TransactionType Is Nothing Then m_TransactionType = String.Empty
            If m_Category Is Nothing Then m_Category = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_PayorAddress Is Nothing Then m_PayorAddress = String.Empty
            If m_PayorName Is Nothing Then m_PayorName = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run the constructor, so string members missing from the
            ' input are Nothing until reset here; numbers and dates keep their type defaults.
            If m_TransactionType Is Nothing Then m_TransactionType = String.Empty
            If m_Category Is Nothing Then m_Category = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_PayorAddress Is Nothing Then m_PayorAddress = String.Empty
            If m_PayorName Is Nothing Then m_PayorName = String.Empty
        End Sub

    End Class

End Namespace
