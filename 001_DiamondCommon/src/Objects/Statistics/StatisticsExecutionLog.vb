' Records one statistics run as an object mapped to table columns and serialized as a data
' contract: execution start and end times, a date range, a thread count, premium and claims flags,
' user ids, a system version and record counts. The run owns a collection of
' StatisticsExecutionLogCompanyStateLobLink rows, each pairing a run id with a company-state-lob
' id. It registers that collection, through getter and setter delegates, in a Children registry
' layered on the base class's registry. StatisticsExecutionLogErrorLogLink has the same shape but
' pairs a run id with an error log id. Serialization hooks keep SystemVersion non-Nothing in
' memory while sending a blank one as an absent member.
#Region " Imports "

Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Statistics

    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("connection_company", "StatisticsExecutionLog", "statisticsexecutionlog_id", New String() {"statisticsexecutionlog_id"}), _
     KnownType(GetType(StatisticsExecutionLogCompanyStateLobLink))>
    Partial Public Class StatisticsExecutionLog
        Inherits InsTableObject

#Region " Fields "

        ''' <summary>
        ''' Starts at 0, which with EmitDefaultValue False means an id not yet assigned is left out
        ''' of serialized output.
        ''' </summary>
        <DataField("statisticsexecutionlog_id")>
        <DataMember(Name:="StatisticsExecutionLogId", EmitDefaultValue:=False)>
        Protected m_StatisticsExecutionLogId As Int32

        ''' <summary>
        ''' 1/1/1800 is not Date's default value (1/1/0001), so EmitDefaultValue False does not
        ''' suppress it and an unset date is still written. A constructor-skipping deserializer does
        ''' not run this initializer, so a date missing from the input stays at 1/1/0001.
        ''' </summary>
        <DataField("execution_start_date")>
        <DataMember(Name:="ExecutionStartDate", EmitDefaultValue:=False)>
        Protected m_ExecutionStartDate As Date = #1/1/1800#

        <DataField("execution_end_date")>
        <DataMember(Name:="ExecutionEndDate", EmitDefaultValue:=False)>
        Protected m_ExecutionEndDate As Date = #1/1/1800#

        <DataField("start_date")>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As Date = #1/1/1800#

        <DataField("end_date")>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Protected m_EndDate As Date = #1/1/1800#

        ''' <summary>
        ''' Byte limits the count to 0 through 255, and 0 is omitted from serialized output.
        ''' </summary>
        <DataField("thread_count")>
        <DataMember(Name:="ThreadCount", EmitDefaultValue:=False)>
        Protected m_ThreadCount As Byte

        <DataField("process_premium")>
        <DataMember(Name:="ProcessPremium", EmitDefaultValue:=False)>
        Protected m_ProcessPremium As Boolean

        <DataField("process_claims")>
        <DataMember(Name:="ProcessClaims", EmitDefaultValue:=False)>
        Protected m_ProcessClaims As Boolean

        <DataField("execution_users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        ''' <summary>
        ''' Has no initializer, so a freshly built object returns Nothing from SystemVersion until a
        ''' setter or a serialization hook gives it a value; OnSerializedMethod and
        ''' OnDeserializedMethod replace Nothing with String.Empty.
        ''' </summary>
        <DataField("system_version")>
        <DataMember(Name:="SystemVersion", EmitDefaultValue:=False)>
        Protected m_SystemVersion As String

        <DataField("premium_record_count")>
        <DataMember(Name:="PremiumRecordCount", EmitDefaultValue:=False)>
        Protected m_PremiumRecordCount As Integer

        <DataField("claims_record_count")>
        <DataMember(Name:="ClaimsRecordCount", EmitDefaultValue:=False)>
        Protected m_ClaimsRecordCount As Integer

        <DataField("cancelled_users_id")>
        <DataMember(Name:="CancelledUsersId", EmitDefaultValue:=False)>
        Protected m_CancelledUsersId As Integer

        ''' <summary>
        ''' This count and the next carry a DataMember but no DataField, so unlike
        ''' PremiumRecordCount and ClaimsRecordCount they name no column.
        ''' </summary>
        <DataMember(Name:="PremiumProcessedRecordCount", EmitDefaultValue:=False)>
        Protected m_PremiumProcessedRecordCount As Integer

        <DataMember(Name:="ClaimsProcessedRecordCount", EmitDefaultValue:=False)>
        Protected m_ClaimsProcessedRecordCount As Integer

#End Region

#Region " Properties "

        Public Property StatisticsExecutionLogId() As Integer
            Get
                Return m_StatisticsExecutionLogId
            End Get
            Set(ByVal value As Integer)
                ' Like every scalar setter in this class, it hands the field, the new value and
                ' the property name to the inherited SetFieldValue, with True as the last
                ' argument, instead of assigning the field itself.
                SetFieldValue(Of Integer)(m_StatisticsExecutionLogId, value, "StatisticsExecutionLogId", True)
            End Set
        End Property

        Public Property ExecutionStartDate() As Date
            Get
                Return m_ExecutionStartDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_ExecutionStartDate, value, "ExecutionStartDate", True)
            End Set
        End Property

        Public Property ExecutionEndDate() As Date
            Get
                Return m_ExecutionEndDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_ExecutionEndDate, value, "ExecutionEndDate", True)
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        Public Property ThreadCount() As Byte
            Get
                Return m_ThreadCount
            End Get
            Set(ByVal value As Byte)
                ' The value must already be a Byte, so a caller holding an Integer of 300 fails
                ' with an overflow when converting it, before this setter runs.
                SetFieldValue(Of Byte)(m_ThreadCount, value, "ThreadCount", True)
            End Set
        End Property

        Public Property ProcessPremium() As Boolean
            Get
                Return m_ProcessPremium
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ProcessPremium, value, "ProcessPremium", True)
            End Set
        End Property

        Public Property ProcessClaims() As Boolean
            Get
                Return m_ProcessClaims
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ProcessClaims, value, "ProcessClaims", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property SystemVersion() As String
            Get
                Return m_SystemVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SystemVersion, value, "SystemVersion", True)
            End Set
        End Property

        Public Property PremiumRecordCount() As Integer
            Get
                Return m_PremiumRecordCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PremiumRecordCount, value, "PremiumRecordCount", True)
            End Set
        End Property

        Public Property ClaimsRecordCount() As Integer
            Get
                Return m_ClaimsRecordCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsRecordCount, value, "ClaimsRecordCount", True)
            End Set
        End Property

        Public Property CancelledUsersId() As Integer
            Get
                Return m_CancelledUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CancelledUsersId, value, "CancelledUsersId", True)
            End Set
        End Property

        Public Property PremiumProcessedRecordCount() As Integer
            Get
                Return m_PremiumProcessedRecordCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PremiumProcessedRecordCount, value, "PremiumProcessedRecordCount", True)
            End Set
        End Property

        Public Property ClaimsProcessedRecordCount() As Integer
            Get
                Return m_ClaimsProcessedRecordCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsProcessedRecordCount, value, "ClaimsProcessedRecordCount", True)
            End Set
        End Property

        Public Property StatisticsExecutionLogCompanyStateLobLink() As InsCollection(Of StatisticsExecutionLogCompanyStateLobLink)
            Get
                ' Creates and stores an empty collection on first read, so this getter, and the
                ' Children getter delegate that calls it, never return Nothing.
                If m_StatisticsExecutionLogCompanyStateLobLink Is Nothing Then m_StatisticsExecutionLogCompanyStateLobLink = New InsCollection(Of StatisticsExecutionLogCompanyStateLobLink)
                Return m_StatisticsExecutionLogCompanyStateLobLink
            End Get
            Set(ByVal value As InsCollection(Of StatisticsExecutionLogCompanyStateLobLink))
                ' Passes False as the last SetFieldValue argument where the scalar setters pass
                ' True; the Children setter delegate assigns through here.
                SetFieldValue(Of InsCollection(Of StatisticsExecutionLogCompanyStateLobLink))(m_StatisticsExecutionLogCompanyStateLobLink, value, "StatisticsExecutionLogCompanyStateLobLink", False)
            End Set
        End Property

#End Region

#Region " Children "
        ''' <summary>
        ''' Marked NonSerialized, so a deserialized copy starts with Nothing here and rebuilds its
        ''' registry on the first Children read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of StatisticsExecutionLog)
        ''' <summary>
        ''' Declared here rather than with the other fields; the KnownType attribute on the class
        ''' names the item type of this member to the data-contract serializer.
        ''' </summary>
        <DataMember(Name:="StatisticsExecutionLogCompanyStateLobLink", EmitDefaultValue:=False)>
        Private m_StatisticsExecutionLogCompanyStateLobLink As InsCollection(Of StatisticsExecutionLogCompanyStateLobLink)

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and then cached: it wraps MyBase.Children as it is at
                ' that moment, then adds one entry under the collection's property name.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of StatisticsExecutionLog)(MyBase.Children)
                    ' The getter delegate reads through the property, so using the entry creates
                    ' an empty collection if none exists; the setter delegate goes through the
                    ' property setter, and so through SetFieldValue.
                    m_Children.Add(Of InsCollection(Of StatisticsExecutionLogCompanyStateLobLink))("StatisticsExecutionLogCompanyStateLobLink", Function(x) x.StatisticsExecutionLogCompanyStateLobLink, Sub(x, y) x.StatisticsExecutionLogCompanyStateLobLink = y)
                End If

                Return m_Children
            End Get
        End Property

#End Region

#Region " Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only version becomes Nothing just before writing, so that
            ' EmitDefaultValue False drops it; a single space, for example, is sent as no member
            ' at all.
            If String.IsNullOrWhiteSpace(m_SystemVersion) Then m_SystemVersion = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores String.Empty, so the in-memory object does not keep
            ' the Nothing set for output; a version that was Nothing before serializing is
            ' String.Empty afterwards.
            If (m_SystemVersion Is Nothing) Then m_SystemVersion = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A version missing from the input leaves the field Nothing, since no initializer ran;
            ' this turns it into String.Empty so SystemVersion returns text after deserialization.
            If (m_SystemVersion Is Nothing) Then m_SystemVersion = String.Empty
        End Sub

#End Region

    End Class

#Region " Link Objects "

    ''' <summary>
    ''' Link row keyed on statisticsexecutionlog_id and companystatelob_id, with an empty string
    ''' where the parent names its single key column; it derives from InsObject, not InsTableObject.
    ''' </summary>
    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("connection_company", "StatisticsExecutionLogCompanyStateLobLink", "", New String() {"statisticsexecutionlog_id", "companystatelob_id"})>
    Public Class StatisticsExecutionLogCompanyStateLobLink
        Inherits InsObject

        <DataField("statisticsexecutionlog_id")>
        <DataMember(Name:="StatisticsExecutionLogId", EmitDefaultValue:=False)>
        Protected m_StatisticsExecutionLogId As Int32

        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Int32

        ''' <summary>
        ''' Has the same 1/1/1800 initial value as the parent's dates, so an unset added date is
        ''' still serialized, because it differs from Date's default.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        Public Property StatisticsExecutionLogId() As Integer
            Get
                Return m_StatisticsExecutionLogId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StatisticsExecutionLogId, value, "StatisticsExecutionLogId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Does nothing: unlike the parent with its SystemVersion, this class holds no string field
        ''' for the hooks to normalise.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Same two-column link shape as the company-state-lob link, pairing a run id with an error log
    ''' id; the parent class neither lists it as a KnownType nor holds a collection of it.
    ''' </summary>
    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("connection_company", "StatisticsExecutionLogErrorLogLink", "", New String() {"statisticsexecutionlog_id", "errorlog_id"})>
    Public Class StatisticsExecutionLogErrorLogLink
        Inherits InsObject

        <DataField("statisticsexecutionlog_id")>
        <DataMember(Name:="StatisticsExecutionLogId", EmitDefaultValue:=False)>
        Protected m_StatisticsExecutionLogId As Int32

        <DataField("errorlog_id")>
        <DataMember(Name:="ErrorLogId", EmitDefaultValue:=False)>
        Protected m_ErrorLogId As Int32

        ''' <summary>
        ''' Also starts at 1/1/1800, so a never-set value is written rather than omitted.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        Public Property StatisticsExecutionLogId() As Integer
            Get
                Return m_StatisticsExecutionLogId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StatisticsExecutionLogId, value, "StatisticsExecutionLogId", True)
            End Set
        End Property

        Public Property ErrorLogId() As Integer
            Get
                Return m_ErrorLogId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ErrorLogId, value, "ErrorLogId", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Empty like the hooks of the other link class, since there is no string field here to
        ''' convert between Nothing and String.Empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

#End Region

End Namespace
