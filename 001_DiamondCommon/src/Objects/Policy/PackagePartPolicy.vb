' Represents one PackagePartPolicy row in the connection_company source, keyed by policy_id and
' packagepart_num, and sends it as a data contract. Each field pairs a DataField column name with
' a DataMember name, and each setter passes the field, value, member name and True to the
' inherited SetFieldValue. The three serialization callbacks work as a set: before writing, blank
' ImportedFromPolicy text and empty InsDateTime values become Nothing so they are omitted; after
' writing they are restored on the sender, and after reading they are rebuilt on the receiver.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("connection_company", "PackagePartPolicy", "", New String() {"policy_id", "packagepart_num"})>
  <Attributes.DataFieldMissing({"added_date"})>
  Public Class PackagePartPolicy
    Inherits InsTableObject
    Implements IObjWithIsRenewal

#Region " Data Elements "

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until the PolicyId getter runs or a value is set;
    ''' while it is Nothing, EmitDefaultValue False leaves it out of the output.
    ''' </summary>
    <Attributes.DataField("policy_id")>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As IdValue

    <Attributes.DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As IdValue

    <Attributes.DataField("firstwritten_date")>
    <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
    Protected m_FirstWrittenDate As InsDateTime

    ''' <summary>
    ''' Carries the definition text Referred by User; like the other Integer fields, a 0 is not
    ''' written.
    ''' </summary>
    <Attributes.Definition("Referred by User")>
    <Attributes.DataField("quotesource_id")>
    <DataMember(Name:="QuoteSourceId", EmitDefaultValue:=False)>
    Protected m_QuoteSourceId As Integer

    <Attributes.DataField("first_eff_date")>
    <DataMember(Name:="FirstEffectiveDate", EmitDefaultValue:=False)>
    Protected m_FirstEffectiveDate As InsDateTime

    <Attributes.DataField("first_eff_time")>
    <DataMember(Name:="FirstEffectiveTime", EmitDefaultValue:=False)>
    Protected m_FirstEffectiveTime As InsDateTime

    <Attributes.DataField("importedfrom_policyimage_num")>
    <DataMember(Name:="ImportedFromPolicyImageNum", EmitDefaultValue:=False)>
    Protected m_ImportedFromPolicyImageNum As Integer

    <Attributes.DataField("importedfrom_policy_id")>
    <DataMember(Name:="ImportedFromPolicyId", EmitDefaultValue:=False)>
    Protected m_ImportedFromPolicyId As Integer

    ''' <summary>
    ''' Starts as Nothing rather than String.Empty, and stays that way until a setter or one of the
    ''' serialization callbacks assigns it.
    ''' </summary>
    <Attributes.DataField("importedfrom_policy")>
    <DataMember(Name:="ImportedFromPolicy", EmitDefaultValue:=False)>
    Protected m_ImportedFromPolicy As String

    ''' <summary>
    ''' Serialized under IsRenewalPart while its public property is IsRenewal; a False value is
    ''' omitted and reads back as False.
    ''' </summary>
    <Attributes.DataField("is_renewal_part")>
    <DataMember(Name:="IsRenewalPart", EmitDefaultValue:=False)>
    Protected m_IsRenewalPart As Boolean

    ''' <summary>
    ''' Stored as a Byte rather than a Boolean; a value of 0 is omitted when written.
    ''' </summary>
    <Attributes.DataField("nonrenew")>
    <DataMember(Name:="NonRenew", EmitDefaultValue:=False)>
    Protected m_NonRenew As Byte

    <Attributes.DataField("nonrenew_date")>
    <DataMember(Name:="NonRenewDate", EmitDefaultValue:=False)>
    Protected m_NonRenewDate As InsDateTime

    <Attributes.DataField("nonrenewnotice")>
    <DataMember(Name:="NonRenewNotice", EmitDefaultValue:=False)>
    Protected m_NonRenewNotice As Integer

    <Attributes.DataField("nonrenewnotice_date")>
    <DataMember(Name:="NonRenewNoticeDate", EmitDefaultValue:=False)>
    Protected m_NonRenewNoticeDate As InsDateTime

    <Attributes.DataField("nonrenewreason_id")>
    <DataMember(Name:="NonRenewReasonId", EmitDefaultValue:=False)>
    Protected m_NonRenewReasonId As Integer

    <Attributes.DataField("cancelled")>
    <DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
    Protected m_Cancelled As Boolean

    <Attributes.DataField("cancel_date")>
    <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
    Protected m_CancelDate As InsDateTime

    <Attributes.DataField("cancelledon_date")>
    <DataMember(Name:="CancelledOnDate", EmitDefaultValue:=False)>
    Protected m_CancelledOnDate As InsDateTime

    <Attributes.DataField("oden_cancel_date")>
    <DataMember(Name:="OdenCancelDate", EmitDefaultValue:=False)>
    Protected m_OdenCancelDate As InsDateTime


#End Region

#Region " Public Properties "

    Public Property PolicyId As IdValue
      Get
        ' Creates an empty IdValue on first read so callers never get Nothing; this assignment
        ' goes straight to the field and does not pass through SetFieldValue.
        If m_PolicyId Is Nothing Then m_PolicyId = New IdValue()
        Return m_PolicyId
      End Get
      Set(value As IdValue)
        SetFieldValue(m_PolicyId, value, "PolicyId", True)
      End Set
    End Property

    Public Property PackagePartNum As IdValue
      Get
        ' Uses the same lazy creation as PolicyId for the second key column.
        If m_PackagePartNum Is Nothing Then m_PackagePartNum = New IdValue()
        Return m_PackagePartNum
      End Get
      Set(value As IdValue)
        SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
      End Set
    End Property

    ''' <summary>
    ''' FirstWrittenDate and the other InsDateTime properties return the field as it stands, with no
    ''' lazy creation like the IdValue keys.
    ''' </summary>
    Public Property FirstWrittenDate As InsDateTime
      Get
        Return m_FirstWrittenDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_FirstWrittenDate, value, "FirstWrittenDate", True)
      End Set
    End Property

    Public Property QuoteSourceId As Integer
      Get
        Return m_QuoteSourceId
      End Get
      Set(value As Integer)
        SetFieldValue(m_QuoteSourceId, value, "QuoteSourceId", True)
      End Set
    End Property

    Public Property FirstEffectiveDate As InsDateTime
      Get
        Return m_FirstEffectiveDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_FirstEffectiveDate, value, "FirstEffectiveDate", True)
      End Set
    End Property

    Public Property FirstEffectiveTime As InsDateTime
      Get
        Return m_FirstEffectiveTime
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_FirstEffectiveTime, value, "FirstEffectiveTime", True)
      End Set
    End Property

    Public Property ImportedFromPolicyImageNum As Integer
      Get
        Return m_ImportedFromPolicyImageNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_ImportedFromPolicyImageNum, value, "ImportedFromPolicyImageNum", True)
      End Set
    End Property

    Public Property ImportedFromPolicyId As Integer
      Get
        Return m_ImportedFromPolicyId
      End Get
      Set(value As Integer)
        SetFieldValue(m_ImportedFromPolicyId, value, "ImportedFromPolicyId", True)
      End Set
    End Property

    Public Property ImportedFromPolicy As String
      Get
        Return m_ImportedFromPolicy
      End Get
      Set(value As String)
        SetFieldValue(m_ImportedFromPolicy, value, "ImportedFromPolicy", True)
      End Set
    End Property

    ''' <summary>
    ''' Reports changes under IsRenewalPart, the data member name, rather than under the property
    ''' name IsRenewal.
    ''' </summary>
    Public Property IsRenewal As Boolean Implements IObjWithIsRenewal.IsRenewal
      Get
        Return m_IsRenewalPart
      End Get
      Set(value As Boolean)
        SetFieldValue(m_IsRenewalPart, value, "IsRenewalPart", True)
      End Set
    End Property

    Public Property NonRenew As Byte
      Get
        Return m_NonRenew
      End Get
      Set(value As Byte)
        SetFieldValue(m_NonRenew, value, "NonRenew", True)
      End Set
    End Property

    Public Property NonRenewDate As InsDateTime
      Get
        Return m_NonRenewDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_NonRenewDate, value, "NonRenewDate", True)
      End Set
    End Property

    Public Property NonRenewNotice As Integer
      Get
        Return m_NonRenewNotice
      End Get
      Set(value As Integer)
        SetFieldValue(m_NonRenewNotice, value, "NonRenewNotice", True)
      End Set
    End Property

    Public Property NonRenewNoticeDate As InsDateTime
      Get
        Return m_NonRenewNoticeDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_NonRenewNoticeDate, value, "NonRenewNoticeDate", True)
      End Set
    End Property

    Public Property NonRenewReasonId As Integer
      Get
        Return m_NonRenewReasonId
      End Get
      Set(value As Integer)
        SetFieldValue(m_NonRenewReasonId, value, "NonRenewReasonId", True)
      End Set
    End Property

    Public Property Cancelled As Boolean
      Get
        Return m_Cancelled
      End Get
      Set(value As Boolean)
        SetFieldValue(m_Cancelled, value, "Cancelled", True)
      End Set
    End Property

    Public Property CancelDate As InsDateTime
      Get
        Return m_CancelDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_CancelDate, value, "CancelDate", True)
      End Set
    End Property

    Public Property CancelledOnDate As InsDateTime
      Get
        Return m_CancelledOnDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_CancelledOnDate, value, "CancelledOnDate", True)
      End Set
    End Property

    Public Property OdenCancelDate As InsDateTime
      Get
        Return m_OdenCancelDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(m_OdenCancelDate, value, "OdenCancelDate", True)
      End Set
    End Property


#End Region

#Region " Custom Serialization Methods "

    ''' <summary>
    ''' Runs before the object is written. A whitespace-only ImportedFromPolicy, such as three
    ''' spaces, becomes Nothing and is then left out entirely because of EmitDefaultValue False.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' string values should be set to Nothing if whitespace
      If String.IsNullOrWhiteSpace(m_ImportedFromPolicy) Then m_ImportedFromPolicy = Nothing

      ' InsDateTime values that are 'empty' should be set to nothing to keep from sending weird dates over the wire;
      ' we only want the date to be set when the user provides data or reads it from the DB.
      If m_FirstWrittenDate.IsEmpty Then m_FirstWrittenDate.SetToNothing()
      ' Every InsDateTime field is listed here and in both callbacks below; a new date field must
      ' be added to all three methods to get the same empty-to-Nothing-and-back treatment.
      If m_FirstEffectiveDate.IsEmpty Then m_FirstEffectiveDate.SetToNothing()
      If m_FirstEffectiveTime.IsEmpty Then m_FirstEffectiveTime.SetToNothing()
      If m_NonRenewDate.IsEmpty Then m_NonRenewDate.SetToNothing()
      If m_NonRenewNoticeDate.IsEmpty Then m_NonRenewNoticeDate.SetToNothing()
      If m_CancelDate.IsEmpty Then m_CancelDate.SetToNothing()
      If m_CancelledOnDate.IsEmpty Then m_CancelledOnDate.SetToNothing()
      If m_OdenCancelDate.IsEmpty Then m_OdenCancelDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing, on the same instance, so the sender keeps working with String.Empty and
    ''' empty dates; the three spaces from the example above now read back as String.Empty locally
    ''' as well.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable after serialization
      If m_ImportedFromPolicy Is Nothing Then m_ImportedFromPolicy = String.Empty

      ' Reverses each SetToNothing done in OnSerializingMethod, field for field.
      If m_FirstWrittenDate.IsNothing Then m_FirstWrittenDate.SetToEmpty()
      If m_FirstEffectiveDate.IsNothing Then m_FirstEffectiveDate.SetToEmpty()
      If m_FirstEffectiveTime.IsNothing Then m_FirstEffectiveTime.SetToEmpty()
      If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty()
      If m_NonRenewNoticeDate.IsNothing Then m_NonRenewNoticeDate.SetToEmpty()
      If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
      If m_CancelledOnDate.IsNothing Then m_CancelledOnDate.SetToEmpty()
      If m_OdenCancelDate.IsNothing Then m_OdenCancelDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Runs on the receiving copy once all members are read. Members the sender omitted arrive
    ''' unset, so this gives them the same String.Empty and empty dates that the sender restored for
    ''' itself.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable
      If m_ImportedFromPolicy Is Nothing Then m_ImportedFromPolicy = String.Empty

      ' Uses the same list and order as the post-write restore; keeping the two in step means
      ' sender and receiver end with matching date states.
      If m_FirstWrittenDate.IsNothing Then m_FirstWrittenDate.SetToEmpty()
      If m_FirstEffectiveDate.IsNothing Then m_FirstEffectiveDate.SetToEmpty()
      If m_FirstEffectiveTime.IsNothing Then m_FirstEffectiveTime.SetToEmpty()
      If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty()
      If m_NonRenewNoticeDate.IsNothing Then m_NonRenewNoticeDate.SetToEmpty()
      If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
      If m_CancelledOnDate.IsNothing Then m_CancelledOnDate.SetToEmpty()
      If m_OdenCancelDate.IsNothing Then m_OdenCancelDate.SetToEmpty()
    End Sub

#End Region

  End Class

End Namespace
