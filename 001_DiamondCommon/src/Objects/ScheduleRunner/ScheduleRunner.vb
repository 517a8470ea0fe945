' Defines a schedule record for a service process job and a per-date child record, both mapped to
' tables through DataTable and DataField attributes and exchanged as data contracts. Schedule
' mixes column-backed fields with members that carry only DataMember, such as the weekday flags,
' the run time and the range times. Every settable property writes through an inherited setter,
' and ScheduleDays collects ScheduleRunnerScheduleDay rows. Serialization hooks turn a blank
' Description or ExecutionTimeHelp into Nothing for writing, and back to String.Empty afterwards
' and after reading.
Imports Diamond.Common.Objects.Validation
Imports System.Runtime.Serialization

Namespace Objects.ScheduleRunner

    ''' <summary>
    ''' The table key is serviceprocessschedule_id alone, matching the IdValue field below. The
    ''' KnownType entry lets ScheduleDays carry ScheduleRunnerScheduleDay elements through the
    ''' serializer.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(ScheduleRunnerScheduleDay))> _
    <Diamond.Common.Attributes.DataTable("Connection_Company", "ServiceProcessSchedule", "serviceprocessschedule_id", New String() {"serviceprocessschedule_id"})> _
    Public Class Schedule
        Inherits InsObject

        ''' <summary>
        ''' This field is typed as IdValue rather than Integer, unlike the other id fields in this
        ''' class, and it is the column named as the table key.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("serviceprocessschedule_id")> _
        <DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> _
        Private m_ServiceProcessScheduleId As IdValue

        ''' <summary>
        ''' Unlike ServiceProcessScheduleId, this job id is a plain Integer, so zero is both its
        ''' default and the value omitted when writing.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("serviceprocessjob_id")> _
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> _
        Private m_ServiceProcessJobId As Integer

        ''' <summary>
        ''' This field has no initializer, so a new Schedule holds Nothing here until it is set.
        ''' Serializing the object once leaves String.Empty, because OnSerializedMethod replaces
        ''' Nothing.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("description")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String

        ''' <summary>
        ''' OwnSchedule, LinkedSchedule, CycleTypeId and the seven weekday flags carry no DataField
        ''' attribute, so this class maps them to no column.
        ''' </summary>
        <DataMember(Name:="OwnSchedule", EmitDefaultValue:=False)> _
        Private m_OwnSchedule As Boolean

        <DataMember(Name:="LinkedSchedule", EmitDefaultValue:=False)> _
        Private m_LinkedSchedule As Boolean

        ''' <summary>
        ''' The enum's zero value equals the type default, so with EmitDefaultValue False it is
        ''' omitted and reads back as zero.
        ''' </summary>
        <DataMember(Name:="CycleTypeId", EmitDefaultValue:=False)> _
        Private m_CycleTypeId As Global.Diamond.Common.Enums.ScheduleRunner.CycleType

        ''' <summary>
        ''' There is one flag per weekday, and each False flag is left out of the payload and reads
        ''' back as False.
        ''' </summary>
        <DataMember(Name:="RunOnSunday", EmitDefaultValue:=False)> _
        Private m_RunOnSunday As Boolean

        <DataMember(Name:="RunOnMonday", EmitDefaultValue:=False)> _
        Private m_RunOnMonday As Boolean

        <DataMember(Name:="RunOnTuesday", EmitDefaultValue:=False)> _
        Private m_RunOnTuesday As Boolean

        <DataMember(Name:="RunOnWednesday", EmitDefaultValue:=False)> _
        Private m_RunOnWednesday As Boolean

        <DataMember(Name:="RunOnThursday", EmitDefaultValue:=False)> _
        Private m_RunOnThursday As Boolean

        <DataMember(Name:="RunOnFriday", EmitDefaultValue:=False)> _
        Private m_RunOnFriday As Boolean

        <DataMember(Name:="RunOnSaturday", EmitDefaultValue:=False)> _
        Private m_RunOnSaturday As Boolean

        ''' <summary>
        ''' This field is a Short, like the two execution-time fields, so it holds only -32768
        ''' through 32767.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("run_interval")> _
        <DataMember(Name:="RunInterval", EmitDefaultValue:=False)> _
        Private m_RunInterval As Short

        ''' <summary>
        ''' RunOnDayOfTheMonth and RunTime have no column mapping, while RunValue, StartDate and the
        ''' range dates do.
        ''' </summary>
        <DataMember(Name:="RunOnDayOfTheMonth", EmitDefaultValue:=False)> _
        Private m_RunOnDayOfTheMonth As Integer

        ''' <summary>
        ''' Date members default to Date.MinValue, which counts as the default and is omitted when
        ''' writing, so an unset RunTime and an omitted one both read back as Date.MinValue.
        ''' </summary>
        <DataMember(Name:="RunTime", EmitDefaultValue:=False)> _
        Private m_RunTime As Date

        <Diamond.Common.Attributes.DataField("runvalue")> _
        <DataMember(Name:="RunValue", EmitDefaultValue:=False)> _
        Private m_RunValue As Integer

        <Diamond.Common.Attributes.DataField("startdatetime")> _
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Date

        ''' <summary>
        ''' The range dates map to the timerange_start and timerange_end columns. The separate
        ''' RangeStartTime and RangeEndTime below have no column and travel only in the payload.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("timerange_start")> _
        <DataMember(Name:="RangeStartDate", EmitDefaultValue:=False)> _
        Private m_RangeStartDate As Date

        <Diamond.Common.Attributes.DataField("timerange_end")> _
        <DataMember(Name:="RangeEndDate", EmitDefaultValue:=False)> _
        Private m_RangeEndDate As Date

        <DataMember(Name:="RangeStartTime", EmitDefaultValue:=False)> _
        Private m_RangeStartTime As Date

        <DataMember(Name:="RangeEndTime", EmitDefaultValue:=False)> _
        Private m_RangeEndTime As Date

        ''' <summary>
        ''' This field is Protected, as are Status, LastRunStatusFlags, the execution-time fields
        ''' and UseForAllLinked, so derived classes can assign them without going through the
        ''' property setters.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("use_timerange")> _
        <DataMember(Name:="UseTimeRange", EmitDefaultValue:=False)> _
        Protected m_UseTimeRange As Boolean

        ''' <summary>
        ''' StatusFlags and LastRunStatusFlags are plain Integers, and this class reads no
        ''' individual bits from them.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("statusflags")> _
        <DataMember(Name:="StatusFlags", EmitDefaultValue:=False)> _
        Private m_StatusFlags As Integer

        <Diamond.Common.Attributes.DataField("status")> _
        <DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean

        <Diamond.Common.Attributes.DataField("masterschedule_id")> _
        <DataMember(Name:="MasterScheduleId", EmitDefaultValue:=False)> _
        Private m_MasterScheduleId As Integer

        <DataMember(Name:="ServicePaused", EmitDefaultValue:=False)> _
        Private m_ServicePaused As Boolean

        ''' <summary>
        ''' This collection is declared WithEvents. It stays Nothing until ScheduleDays is first
        ''' read, and a Nothing collection is left out of the payload.
        ''' </summary>
        <DataMember(Name:="ScheduleDays", EmitDefaultValue:=False)> _
        Private WithEvents m_ScheduleDays As InsCollection(Of ScheduleRunnerScheduleDay)

        <Diamond.Common.Attributes.DataField("lastrun_statusflags")> _
        <DataMember(Name:="LastRunStatusFlags", EmitDefaultValue:=False)> _
        Protected m_LastRunStatusFlags As Integer

        ''' <summary>
        ''' Both execution-time columns are Short and, like the other numeric members, omit zero
        ''' from the payload.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("minimum_execution_time")> _
        <DataMember(Name:="MinimumExecutionTime", EmitDefaultValue:=False)> _
        Protected m_MinimumExecutionTime As Short

        <Diamond.Common.Attributes.DataField("estimated_execution_time")> _
        <DataMember(Name:="EstimatedExecutionTime", EmitDefaultValue:=False)> _
        Protected m_EstimatedExecutionTime As Short

        ''' <summary>
        ''' This value is a data column and a data member, but the public API exposes no setter for
        ''' it.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("execution_time_help", True)> _
        <DataMember(Name:="ExecutionTimeHelp", EmitDefaultValue:=False)> _
        Protected m_ExecutionTimeHelp As String

        ''' <summary>
        ''' The property name UseForAllLinked differs from the column
        ''' use_estimated_time_for_all_linked, because the DataField attribute, not the name,
        ''' selects the column.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("use_estimated_time_for_all_linked")> _
        <DataMember(Name:="UseForAllLinked", EmitDefaultValue:=False)> _
        Protected m_UseForAllLinked As Boolean

        <Diamond.Common.Attributes.DataField("heart_beat")> _
        <DataMember(Name:="HeartBeat", EmitDefaultValue:=False)> _
        Private m_HeartBeat As Date

        Public Property ServiceProcessScheduleId() As IdValue
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ServiceProcessScheduleId, value, "ServiceProcessScheduleId", True)
            End Set
        End Property

        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ServiceProcessJobId, value, "ServiceProcessJobId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property OwnSchedule() As Boolean
            Get
                Return m_OwnSchedule
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OwnSchedule, value, "OwnSchedule", True)
            End Set
        End Property

        Public Property LinkedSchedule() As Boolean
            Get
                Return m_LinkedSchedule
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LinkedSchedule, value, "LinkedSchedule", True)
            End Set
        End Property

        ''' <summary>
        ''' The enum value is stored as given with no range check, so an undefined numeric value is
        ''' kept as is.
        ''' </summary>
        Public Property CycleTypeId() As Global.Diamond.Common.Enums.ScheduleRunner.CycleType
            Get
                Return m_CycleTypeId
            End Get
            Set(value As Global.Diamond.Common.Enums.ScheduleRunner.CycleType)
                SetFieldValue(m_CycleTypeId, value, "CycleTypeId", True)
            End Set
        End Property

        Public Property RunOnSunday() As Boolean
            Get
                Return m_RunOnSunday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnSunday, value, "RunOnSunday", True)
            End Set
        End Property

        Public Property RunOnMonday() As Boolean
            Get
                Return m_RunOnMonday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnMonday, value, "RunOnMonday", True)
            End Set
        End Property

        Public Property RunOnTuesday() As Boolean
            Get
                Return m_RunOnTuesday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnTuesday, value, "RunOnTuesday", True)
            End Set
        End Property

        Public Property RunOnWednesday() As Boolean
            Get
                Return m_RunOnWednesday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnWednesday, value, "RunOnWednesday", True)
            End Set
        End Property

        Public Property RunOnThursday() As Boolean
            Get
                Return m_RunOnThursday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnThursday, value, "RunOnThursday", True)
            End Set
        End Property

        Public Property RunOnFriday() As Boolean
            Get
                Return m_RunOnFriday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnFriday, value, "RunOnFriday", True)
            End Set
        End Property

        Public Property RunOnSaturday() As Boolean
            Get
                Return m_RunOnSaturday
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RunOnSaturday, value, "RunOnSaturday", True)
            End Set
        End Property

        Public Property RunInterval() As Short
            Get
                Return m_RunInterval
            End Get
            Set(value As Short)
                SetFieldValue(m_RunInterval, value, "RunInterval", True)
            End Set
        End Property

        Public Property RunOnDayOfTheMonth() As Integer
            Get
                Return m_RunOnDayOfTheMonth
            End Get
            Set(value As Integer)
                SetFieldValue(m_RunOnDayOfTheMonth, value, "RunOnDayOfTheMonth", True)
            End Set
        End Property

        Public Property RunTime() As Date
            Get
                Return m_RunTime
            End Get
            Set(value As Date)
                SetFieldValue(m_RunTime, value, "RunTime", True)
            End Set
        End Property

        Public Property RunValue() As Integer
            Get
                Return m_RunValue
            End Get
            Set(value As Integer)
                SetFieldValue(m_RunValue, value, "RunValue", True)
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property RangeStartDate() As Date
            Get
                Return m_RangeStartDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RangeStartDate, value, "RangeStartDate", True)
            End Set
        End Property

        Public Property RangeEndDate() As Date
            Get
                Return m_RangeEndDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RangeEndDate, value, "RangeEndDate", True)
            End Set
        End Property

        Public Property RangeStartTime() As Date
            Get
                Return m_RangeStartTime
            End Get
            Set(value As Date)
                SetFieldValue(m_RangeStartTime, value, "RangeStartTime", True)
            End Set
        End Property

        Public Property RangeEndTime() As Date
            Get
                Return m_RangeEndTime
            End Get
            Set(value As Date)
                SetFieldValue(m_RangeEndTime, value, "RangeEndTime", True)
            End Set
        End Property

        Public Property UseTimeRange() As Boolean
            Get
                Return m_UseTimeRange
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseTimeRange, value, "UseTimeRange", True)
            End Set
        End Property

        Public Property StatusFlags() As Integer
            Get
                Return m_StatusFlags
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatusFlags, value, "StatusFlags", True)
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property MasterScheduleId() As Integer
            Get
                Return m_MasterScheduleId
            End Get
            Set(value As Integer)
                SetFieldValue(m_MasterScheduleId, value, "MasterScheduleId", True)
            End Set
        End Property

        Public Property ServicePaused() As Boolean
            Get
                Return m_ServicePaused
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ServicePaused, value, "ServicePaused", True)
            End Set
        End Property

        ''' <summary>
        ''' Callers change the days by adding to or removing from the returned collection, since it
        ''' cannot be replaced. The lazy creation means this getter never returns Nothing.
        ''' </summary>
        Public ReadOnly Property ScheduleDays() As InsCollection(Of ScheduleRunnerScheduleDay)
            Get
                If m_ScheduleDays Is Nothing Then
                    m_ScheduleDays = New InsCollection(Of ScheduleRunnerScheduleDay)
                End If
                Return m_ScheduleDays
            End Get
        End Property

        Public Property LastRunStatusFlags() As Integer
            Get
                Return m_LastRunStatusFlags
            End Get
            Set(ByVal value As Integer)
                ' This setter alone calls SetFieldValue2 instead of SetFieldValue.
                SetFieldValue2(m_LastRunStatusFlags, value, "LastRunStatusFlags", True)
            End Set
        End Property

        Public Property MinimumExecutionTime() As Short
            Get
                Return m_MinimumExecutionTime
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_MinimumExecutionTime, value, "MinimumExecutionTime", True)
            End Set
        End Property

        Public Property EstimatedExecutionTime() As Short
            Get
                Return m_EstimatedExecutionTime
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_EstimatedExecutionTime, value, "EstimatedExecutionTime", True)
            End Set
        End Property

        ''' <summary>
        ''' Only code with access to the protected field, or the serializer, can change this value.
        ''' </summary>
        Public ReadOnly Property ExecutionTimeHelp() As String
            Get
                Return m_ExecutionTimeHelp
            End Get
        End Property

        Public Property UseForAllLinked() As Boolean
            Get
                Return m_UseForAllLinked
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseForAllLinked, value, "UseForAllLinked", True)
            End Set
        End Property

        ''' <summary>
        ''' HeartBeat is written through the same setter as any other field, and nothing in this
        ''' class updates it on its own.
        ''' </summary>
        Public Property HeartBeat() As Date
            Get
                Return m_HeartBeat
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_HeartBeat, value, "HeartBeat", True)
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only strings count as blank. A Description of two spaces is set to Nothing,
        ''' omitted from the output, and becomes String.Empty after OnSerializedMethod.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_ExecutionTimeHelp) Then m_ExecutionTimeHelp = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing, so the live object again holds String.Empty instead of Nothing.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExecutionTimeHelp Is Nothing Then m_ExecutionTimeHelp = String.Empty
        End Sub

        ''' <summary>
        ''' A member absent from the payload leaves its field Nothing, and these assignments give
        ''' both strings the same String.Empty form they have after writing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExecutionTimeHelp Is Nothing Then m_ExecutionTimeHelp = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Holds one selectable process date for a schedule. Its DataTable attribute names a key made
    ''' of the schedule id together with the process date.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Diamond.Common.Attributes.DataTable("Connection_Company", "ScheduleRunnerScheduleDay", "", New String() {"serviceprocessschedule_id", "process_date"})> _
    Public Class ScheduleRunnerScheduleDay
        Inherits InsObject

        ''' <summary>
        ''' Typed as IdValue like Schedule.ServiceProcessScheduleId, and mapped to the same column
        ''' name as in Schedule.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("serviceprocessschedule_id")> _
        <DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> _
        Private m_ServiceProcessScheduleId As IdValue

        ''' <summary>
        ''' The order of the two attributes differs from Schedule's fields but has no effect, and a
        ''' DateSelected of False is omitted when writing.
        ''' </summary>
        <DataMember(Name:="DateSelected", EmitDefaultValue:=False)> _
        <Diamond.Common.Attributes.DataField("date_selected")> _
        Private m_DateSelected As Boolean

        ''' <summary>
        ''' ProcessDate is part of the key, and an unset ProcessDate is Date.MinValue, which is left
        ''' out of the payload.
        ''' </summary>
        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)> _
        <Diamond.Common.Attributes.DataField("process_date")> _
        Private m_ProcessDate As Date

        Public Property ServiceProcessScheduleId() As IdValue
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ServiceProcessScheduleId, value, "ServiceProcessScheduleId", True)
            End Set
        End Property

        Public Property DateSelected() As Boolean
            Get
                Return m_DateSelected
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DateSelected, value, "DateSelected", True)
            End Set
        End Property

        Public Property ProcessDate() As Date
            Get
                Return m_ProcessDate
            End Get
            Set(value As Date)
                SetFieldValue(m_ProcessDate, value, "ProcessDate", True)
            End Set
        End Property

    End Class

End Namespace
