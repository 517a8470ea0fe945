Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' One transfer of an agency's book of business, stored in the AgencyBookTransfer table. Name
    ''' fixes the contract name used on the wire. Renaming the class does not affect clients, but
    ''' changing Name does.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationAgencyBookTransfer"), DataTable("Connection_Company", "AgencyBookTransfer", "", New String() {"agencybooktransfer_id", "agencybooktransfer_id"})>
    Public Class AgencyBookTransfer
        Inherits InsObject

        ''' <summary>
        ''' Every Integer here is left out when 0, and a receiver reads the missing member back as
        ''' 0.
        ''' </summary>
        <DataField("agencybooktransfer_id"), DataMember(Name:="AgencyBookTransferId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferId As Integer

        ''' <summary>
        ''' The DataField string names the table column and the DataMember string names the wire
        ''' member. Each is its own literal, so either one can change without the other.
        ''' </summary>
        <DataField("agencybooktransferreason_id"), DataMember(Name:="AgencyBookTransferReasonId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferReasonId As Integer

        ''' <summary>
        ''' Nothing in this class checks the type id against the reason id. Any pair of Integers is
        ''' held as given.
        ''' </summary>
        <DataField("agencybooktransfertype_id"), DataMember(Name:="AgencyBookTransferTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferTypeId As Integer

        ''' <summary>
        ''' DateTime.MinValue is the default, so it is not written. A transfer whose effective date
        ''' was never set arrives with MinValue.
        ''' </summary>
        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As DateTime

        ''' <summary>
        ''' CompanyId, StateId and LobId are plain Integers with no range check here. A negative
        ''' value is kept and, since it is not 0, it is written.
        ''' </summary>
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' This follows the same column-to-member pattern as CompanyId: state_id on the table,
        ''' StateId on the wire.
        ''' </summary>
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        ''' <summary>
        ''' The column lob_id and the member LobId differ only in case and an underscore, yet each
        ''' is matched by its own exact string.
        ''' </summary>
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' AgencyId and ToAgencyId are independent fields. The class does not stop them from
        ''' holding the same number.
        ''' </summary>
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' Example: with AgencyId 0 and ToAgencyId 12, only ToAgencyId appears in the serialized
        ''' data, and the receiver reads AgencyId back as 0.
        ''' </summary>
        <DataField("to_agency_id"), DataMember(Name:="ToAgencyId", EmitDefaultValue:=False)>
        Protected m_ToAgencyId As Integer

        ''' <summary>
        ''' AgencyProducerId is stored apart from FromAllProducers, and the class enforces no link
        ''' between a producer id and that flag.
        ''' </summary>
        <DataField("agencyproducer_id"), DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Integer

        ''' <summary>
        ''' The column keeps its underscores (exception_users_id) while the member drops them, so
        ''' both strings must be kept in step by hand when the field is renamed.
        ''' </summary>
        <DataField("exception_users_id"), DataMember(Name:="ExceptionUsersId", EmitDefaultValue:=False)>
        Protected m_ExceptionUsersId As Integer

        ''' <summary>
        ''' Because 0 is not written, a queue id of 0 cannot be told apart on the wire from one that
        ''' was never set.
        ''' </summary>
        <DataField("exception_workflow_queue_id"), DataMember(Name:="ExceptionWorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_ExceptionWorkflowQueueId As Integer

        ''' <summary>
        ''' For these Booleans, False is never written and only True appears in the data. A missing
        ''' member reads back as False.
        ''' </summary>
        <DataField("fromallproducers"), DataMember(Name:="FromAllProducers", EmitDefaultValue:=False)>
        Protected m_FromAllProducers As Boolean

        ''' <summary>
        ''' The column specificdateprocessed has no underscores, unlike
        ''' should_archive_pending_on_midterm_abt below. The column names here follow no single
        ''' pattern.
        ''' </summary>
        <DataField("specificdateprocessed"), DataMember(Name:="SpecificDateProcessed", EmitDefaultValue:=False)>
        Protected m_SpecificDateProcessed As Boolean

        ''' <summary>
        ''' Status lives in the column status. As a Boolean it has no third state, so an unset
        ''' status and a False status look the same.
        ''' </summary>
        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Boolean

        ''' <summary>
        ''' The wire name ArchivePendingOnMidtermAbt and the column
        ''' should_archive_pending_on_midterm_abt are set separately. Renaming one does not rename
        ''' the other.
        ''' </summary>
        <DataField("should_archive_pending_on_midterm_abt"), DataMember(Name:="ArchivePendingOnMidtermAbt", EmitDefaultValue:=False)>
        Protected m_ArchivePendingOnMidtermAbt As Boolean

        ''' <summary>
        ''' This class has no string fields and no serialization hooks. Every field keeps its type
        ''' default, which is also the value an omitted member deserializes to.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Each property pairs a getter that returns its protected field with a setter. The setter
        ''' hands SetFieldValue from InsObject the field, the new value, the property name as a
        ''' string and True.
        ''' </summary>
        Public Property AgencyBookTransferId() As Integer
            Get
                ' The getter reads the field directly, so a subclass that writes
                ' m_AgencyBookTransferId without going through the setter still sees its value
                ' returned here.
                Return Me.m_AgencyBookTransferId
            End Get
            Set(ByVal Value As Integer)
                ' The name argument is a string literal, so renaming the property does not update
                ' it. "AgencyBookTransferId" has to be kept matched to the property by hand.
                SetFieldValue(Me.m_AgencyBookTransferId, Value, "AgencyBookTransferId", True)
            End Set
        End Property

        Public Property AgencyBookTransferReasonId() As Integer
            Get
                Return Me.m_AgencyBookTransferReasonId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AgencyBookTransferReasonId, Value, "AgencyBookTransferReasonId", True)
            End Set
        End Property

        Public Property AgencyBookTransferTypeId() As Integer
            Get
                Return Me.m_AgencyBookTransferTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AgencyBookTransferTypeId, Value, "AgencyBookTransferTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The effective date is a plain DateTime with no time zone or range check in this class.
        ''' </summary>
        Public Property EffectiveDate() As DateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                ' Setting EffectiveDate to DateTime.MinValue leaves it indistinguishable in the
                ' serialized data from a date that was never assigned.
                SetFieldValue(Me.m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_LobId, Value, "LobId", True)
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property ToAgencyId() As Integer
            Get
                Return Me.m_ToAgencyId
            End Get
            Set(ByVal Value As Integer)
                ' The literal "ToAgencyId" matches both the property and the wire member, so a
                ' rename must touch all three places.
                SetFieldValue(Me.m_ToAgencyId, Value, "ToAgencyId", True)
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return Me.m_AgencyProducerId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property ExceptionUsersId() As Integer
            Get
                Return Me.m_ExceptionUsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_ExceptionUsersId, Value, "ExceptionUsersId", True)
            End Set
        End Property

        Public Property ExceptionWorkflowQueueId() As Integer
            Get
                Return Me.m_ExceptionWorkflowQueueId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_ExceptionWorkflowQueueId, Value, "ExceptionWorkflowQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' A new instance starts with FromAllProducers False from its type default, and it changes
        ''' only when the setter or a subclass writes the field.
        ''' </summary>
        Public Property FromAllProducers() As Boolean
            Get
                Return Me.m_FromAllProducers
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Me.m_FromAllProducers, Value, "FromAllProducers", True)
            End Set
        End Property

        Public Property SpecificDateProcessed() As Boolean
            Get
                Return Me.m_SpecificDateProcessed
            End Get
            Set(ByVal Value As Boolean)
                ' The name passed here is "SpecificDateProcessed", the wire spelling rather than
                ' the column spelling specificdateprocessed.
                SetFieldValue(Me.m_SpecificDateProcessed, Value, "SpecificDateProcessed", True)
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(ByVal Value As Boolean)
                ' The setter call for Status uses the same form as the Integer and DateTime
                ' setters, so SetFieldValue is called here with Integer, DateTime and Boolean
                ' fields alike.
                SetFieldValue(Me.m_Status, Value, "Status", True)
            End Set
        End Property

        Public Property ArchivePendingOnMidtermAbt() As Boolean
            Get
                Return Me.m_ArchivePendingOnMidtermAbt
            End Get
            Set(ByVal Value As Boolean)
                ' The string passed here is the wire name "ArchivePendingOnMidtermAbt", not the
                ' column name should_archive_pending_on_midterm_abt.
                SetFieldValue(Me.m_ArchivePendingOnMidtermAbt, Value, "ArchivePendingOnMidtermAbt", True)
            End Set
        End Property
    End Class
End Namespace
