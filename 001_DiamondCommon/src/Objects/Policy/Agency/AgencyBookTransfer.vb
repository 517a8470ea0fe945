' Holds one agency book transfer as a record. Each protected field carries a column name and a
' data contract member name, and each public property reads its field directly and writes through
' SetFieldValue. The transfer's policies are a child collection, exposed through a lazily built
' Children registry that sits on top of the base class's own. Serialization callbacks turn blank
' strings and an empty effective date into Nothing just before a data contract write, then turn
' them back into empty values after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency
#Region "AgencyBookTransfer Object"
<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<Attributes.DataTable("connection_company", "AgencyBookTransfer", "agencybooktransfer_id", "agencybooktransfer_id")>
<Attributes.DataFieldMissing("added_date")>
Partial Public Class AgencyBookTransfer
    Inherits InsTableObject

#Region " Class Member Declarations "

    ''' <summary>
    ''' Every member here sets EmitDefaultValue to False, so a zero Int32, a False Boolean or a
    ''' Nothing string is left out of the data contract output, and a reader gets the type's default
    ''' back; for example, Status = False is never written yet still reads as False.
    ''' </summary>
    <Attributes.DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Int32
    <Attributes.DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Int32
    <Attributes.DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Int32
    <Attributes.DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)> Protected m_LobId As Int32
    ''' <summary>
    ''' The key column agencybooktransfer_id matches the name given twice in the class's DataTable
    ''' attribute.
    ''' </summary>
    <Attributes.DataField("agencybooktransfer_id"), DataMember(Name:="AgencyBookTransferId", EmitDefaultValue:=False)> Protected m_AgencyBookTransferId As Int32
    <Attributes.DataField("agencybooktransferplan_id"), DataMember(Name:="AgencyBookTransferPlanId", EmitDefaultValue:=False)> Protected m_AgencyBookTransferPlanId As Int32
    <Attributes.DataField("agencybooktransfertype_id"), DataMember(Name:="AgencyBookTransferTypeId", EmitDefaultValue:=False)> Protected m_AgencyBookTransferTypeId As Int32
    ''' <summary>
    ''' The column name agencytransfertype does not match the member name AgencyBookTransferType.
    ''' The extra True argument appears on exactly the five String fields, and those same five
    ''' strings are the ones normalized by the serialization callbacks below.
    ''' </summary>
    <Attributes.DataField("agencytransfertype", True), DataMember(Name:="AgencyBookTransferType", EmitDefaultValue:=False)> Protected m_AgencyBookTransferType As String
    ''' <summary>
    ''' This is an InsDateTime rather than a Date, so the callbacks toggle its blank state with
    ''' IsEmpty, SetToNothing, IsNothing and SetToEmpty instead of comparing it with Nothing.
    ''' </summary>
    <Attributes.DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
    <Attributes.DataField("to_agency_id"), DataMember(Name:="ToAgencyId", EmitDefaultValue:=False)> Protected m_ToAgencyId As Int32
    <Attributes.DataField("to_agency", True), DataMember(Name:="ToAgencyName", EmitDefaultValue:=False)> Protected m_ToAgencyName As String
    ''' <summary>
    ''' Column to_agencyproducer_id surfaces as ToProducerId, and exception_workflowqueue_id further
    ''' down surfaces as WorkflowQueueId, so a search by column name and a search by property name
    ''' find different spellings.
    ''' </summary>
    <Attributes.DataField("to_agencyproducer_id"), DataMember(Name:="ToProducerId", EmitDefaultValue:=False)> Protected m_ToProducerId As Int32
    <Attributes.DataField("to_producer", True), DataMember(Name:="ToProducerName", EmitDefaultValue:=False)> Protected m_ToProducerName As String
    <Attributes.DataField("specificdateprocessed"), DataMember(Name:="SpecificDateProcessed", EmitDefaultValue:=False)> Protected m_SpecificDateProcessed As Boolean
    <Attributes.DataField("exception_users_id"), DataMember(Name:="ExceptionUserId", EmitDefaultValue:=False)> Protected m_ExceptionUserId As Int32
    <Attributes.DataField("exception_workflowqueue_id"), DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> Protected m_WorkflowQueueId As Int32
    <Attributes.DataField("fromallproducers"), DataMember(Name:="FromAllProducers", EmitDefaultValue:=False)> Protected m_FromAllProducers As Boolean
    <Attributes.DataField("agencybooktransferreason_id"), DataMember(Name:="AgencyBookTransferReasonID", EmitDefaultValue:=False)> Protected m_AgencyBookTransferReasonID As Int32
    <Attributes.DataField("agencycode", True), DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Protected m_AgencyCode As String
    <Attributes.DataField("producercode", True), DataMember(Name:="ProducerCode", EmitDefaultValue:=False)> Protected m_ProducerCode As String
    <Attributes.DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> Protected m_Status As Boolean
    <Attributes.DataField("should_archive_pending_on_midterm_abt"), DataMember(Name:="ArchivePendingOnMidtermAbt", EmitDefaultValue:=False)> Protected m_ArchivePendingOnMidtermAbt As Boolean

#End Region

#Region " Properties "

    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            ' Every scalar setter passes the property name and True to SetFieldValue; only the
            ' collection setter for AgencyBookTransferPolicies passes False.
            SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CompanyId, value, "CompanyId", True)
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_StateId, value, "StateId", True)
        End Set
    End Property

    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LobId, value, "LobId", True)
        End Set
    End Property

    Public Property AgencyBookTransferId() As Integer
        Get
            Return m_AgencyBookTransferId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyBookTransferId, value, "AgencyBookTransferId", True)
        End Set
    End Property

    Public Property AgencyBookTransferPlanId() As Integer
        Get
            Return m_AgencyBookTransferPlanId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyBookTransferPlanId, value, "AgencyBookTransferPlanId", True)
        End Set
    End Property

    Public Property AgencyBookTransferTypeId() As Integer
        Get
            Return m_AgencyBookTransferTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyBookTransferTypeId, value, "AgencyBookTransferTypeId", True)
        End Set
    End Property

    Public Property AgencyBookTransferType() As String
        Get
            Return m_AgencyBookTransferType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AgencyBookTransferType, value, "AgencyBookTransferType", True)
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

    Public Property ToAgencyId() As Integer
        Get
            Return m_ToAgencyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ToAgencyId, value, "ToAgencyId", True)
        End Set
    End Property

    Public Property ToAgencyName() As String
        Get
            Return m_ToAgencyName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ToAgencyName, value, "ToAgencyName", True)
        End Set
    End Property

    Public Property ToProducerId() As Integer
        Get
            Return m_ToProducerId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ToProducerId, value, "ToProducerId", True)
        End Set
    End Property

    Public Property ToProducerName() As String
        Get
            Return m_ToProducerName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ToProducerName, value, "ToProducerName", True)
        End Set
    End Property

    Public Property SpecificDateProcessed() As Boolean
        Get
            Return m_SpecificDateProcessed
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_SpecificDateProcessed, value, "SpecificDateProcessed", True)
        End Set
    End Property

    Public Property ExceptionUserId() As Integer
        Get
            Return m_ExceptionUserId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ExceptionUserId, value, "ExceptionUserId", True)
        End Set
    End Property

    Public Property WorkflowQueueId() As Integer
        Get
            Return m_WorkflowQueueId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
        End Set
    End Property

    Public Property FromAllProducers() As Boolean
        Get
            Return m_FromAllProducers
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_FromAllProducers, value, "FromAllProducers", True)
        End Set
    End Property

    Public Property AgencyBookTransferReasonID As Integer
        Get
            Return m_AgencyBookTransferReasonID
        End Get
        Set(value As Integer)
            SetFieldValue(m_AgencyBookTransferReasonID, value, "AgencyBookTransferReasonID", True)
        End Set
    End Property

    Public Property AgencyCode() As String
        Get
            Return m_AgencyCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
        End Set
    End Property

    Public Property ProducerCode() As String
        Get
            Return m_ProducerCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ProducerCode, value, "ProducerCode", True)
        End Set
    End Property

    Public Property Status() As Boolean
        Get
            Return m_Status
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Status, value, "Status", True)
        End Set
    End Property

    Public Property ArchivePendingOnMidtermAbt() As Boolean
        Get
            Return m_ArchivePendingOnMidtermAbt
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ArchivePendingOnMidtermAbt, value, "ArchivePendingOnMidtermAbt", True)
        End Set
    End Property

    Public Property AgencyBookTransferPolicies() As InsCollection(Of AgencyBookTransferPolicy)
        Get
            ' The collection is created on first read and kept, so this getter never returns
            ' Nothing; reading it on a fresh instance creates and stores an empty collection.
            If m_AgencyBookTransferPolicies Is Nothing Then m_AgencyBookTransferPolicies = New InsCollection(Of AgencyBookTransferPolicy)()
            Return m_AgencyBookTransferPolicies
        End Get
        Set(ByVal value As InsCollection(Of AgencyBookTransferPolicy))
            ' Unlike the scalar setters, this passes False. Assigning Nothing stores Nothing as
            ' is, but the next Get replaces it with a new empty collection.
            SetFieldValue(m_AgencyBookTransferPolicies, value, "AgencyBookTransferPolicies", False)
        End Set
    End Property

    ''' <summary>
    ''' This field is not serialized, so after deserialization it is Nothing and the Children getter
    ''' rebuilds it on first use.
    ''' </summary>
    <System.NonSerialized()> Private m_Children As Children(Of AgencyBookTransfer)
    ''' <summary>
    ''' This is the backing field for AgencyBookTransferPolicies, and it carries the policies in the
    ''' data contract under that name.
    ''' </summary>
    <DataMember(Name:="AgencyBookTransferPolicies", EmitDefaultValue:=False)>
    Protected m_AgencyBookTransferPolicies As InsCollection(Of AgencyBookTransferPolicy)
    Public Overrides ReadOnly Property Children() As Children
        Get
            ' The registry is built once per instance. It wraps MyBase.Children so that children
            ' registered by the base class stay visible alongside the policies.
            If m_Children Is Nothing Then
                m_Children = New Children(Of AgencyBookTransfer)(MyBase.Children)
                ' The policies are registered with a getter and a setter that both go through the
                ' public property, so the getter always yields a collection and the setter goes
                ' through SetFieldValue. Another child collection would need its own Add here.
                m_Children.Add(Of InsCollection(Of AgencyBookTransferPolicy))("AgencyBookTransferPolicies", Function(x) x.AgencyBookTransferPolicies, Sub(x, y) x.AgencyBookTransferPolicies = y)

            End If
            Return m_Children
        End Get
    End Property

#End Region

#Region " De/Serialization Events "

    ''' <summary>
    ''' This runs just before a data contract write and changes the live object itself, so
    ''' OnSerializedMethod has to undo it afterward.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Blank or whitespace-only text becomes Nothing so that EmitDefaultValue False drops the
        ' member; for example, a ToAgencyName of three spaces is not written at all.
        If String.IsNullOrWhiteSpace(m_AgencyBookTransferType) Then m_AgencyBookTransferType = Nothing
        If String.IsNullOrWhiteSpace(m_ToAgencyName) Then m_ToAgencyName = Nothing
        If String.IsNullOrWhiteSpace(m_ToProducerName) Then m_ToProducerName = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
        If String.IsNullOrWhiteSpace(m_ProducerCode) Then m_ProducerCode = Nothing
        ' The effective date gets the same treatment through its own empty and nothing states.
        If m_EffectiveDate.IsEmpty() Then m_EffectiveDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' This runs after the write and restores each Nothing to String.Empty, so whitespace is not
    ''' kept: a value of three spaces went to Nothing before writing and comes back here as an empty
    ''' string.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_AgencyBookTransferType Is Nothing Then m_AgencyBookTransferType = String.Empty
        If m_ToAgencyName Is Nothing Then m_ToAgencyName = String.Empty
        If m_ToProducerName Is Nothing Then m_ToProducerName = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
        ' This reverses the SetToNothing above and leaves the date in its empty state again.
        If m_EffectiveDate.IsNothing() Then m_EffectiveDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Members missing from the incoming data leave their fields Nothing. These lines replace them,
    ''' so after a read the five strings are empty rather than Nothing and the date is empty rather
    ''' than nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_AgencyBookTransferType Is Nothing Then m_AgencyBookTransferType = String.Empty
        If m_ToAgencyName Is Nothing Then m_ToAgencyName = String.Empty
        If m_ToProducerName Is Nothing Then m_ToProducerName = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
        If m_EffectiveDate.IsNothing() Then m_EffectiveDate.SetToEmpty()
    End Sub

#End Region

End Class
#End Region
End Namespace
