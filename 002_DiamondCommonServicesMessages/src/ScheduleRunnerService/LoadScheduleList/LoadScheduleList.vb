' Message types for listing schedules. The request records the name of the machine that built it,
' except when the process entry point belongs to a WindowsFormsApplicationBase-derived
' application. Each DataItem row carries schedule ids, status flags, RunIcon values and several
' display strings. As in the other list rows, four of the display strings are dropped before
' writing when blank, and they become String.Empty after writing and after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ServiceController
Imports System.Reflection

Namespace ScheduleRunnerService.LoadScheduleList

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Read-only with no setter, so on the sender only the constructor fills it.
        ''' DataContractSerializer does not run constructors and writes the field directly, so the
        ''' value seen on the receiver is the sender's.
        ''' </summary>
        <DataMember(Name:="MachineName", EmitDefaultValue:=False)> Private m_MachineName As String
        Public ReadOnly Property MachineName As String
            Get
                Return m_MachineName
            End Get
        End Property

        ''' <summary>
        ''' Sets MachineName from Environment.MachineName only when GetEntryAssembly returns an
        ''' assembly with an entry point whose type's base type is not WindowsFormsApplicationBase
        ''' or a subclass. For example, a console host sets it. A VB application-framework WinForms
        ''' app, or a host where GetEntryAssembly is Nothing, leaves it Nothing, so it is omitted.
        ''' </summary>
        Public Sub New()
            Try
                Dim entryAssembly As Assembly = Reflection.Assembly.GetEntryAssembly()
                If entryAssembly IsNot Nothing Then
                    If entryAssembly.EntryPoint IsNot Nothing AndAlso Not GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).IsAssignableFrom(entryAssembly.EntryPoint.ReflectedType.BaseType) Then
                        m_MachineName = System.Environment.MachineName
                    End If
                End If
            Catch ex As Exception
                ' Any reflection failure is written to Trace and swallowed; construction still
                ' completes, with MachineName left Nothing.
                Trace.WriteLine(ex.ToString)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' One row of the schedule list. Fields tagged DataField pair with lowercase names
    ''' (statusflags, serviceprocessschedule_id, description, lastrun_statusflags,
    ''' masterschedule_id). RunIcon, LastRunIcon, HeartBeatDscr and the JobTypeDscr, StartDateDscr
    ''' and Frequency strings carry no such tag.
    ''' </summary>
    <DataContract()> _
    Public Class DataItem
        Inherits Objects.InsObject

        <DataMember(Name:="StatusFlags", EmitDefaultValue:=False), DataField("statusflags")> Private m_StatusFlags As Integer
        Public Property StatusFlags() As Integer
            Get
                Return m_StatusFlags
            End Get
            Set(ByVal value As Integer)
                m_StatusFlags = value
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False the member is left out of the message whenever it holds the
        ''' RunIcon enum's zero value, and it reads back as that zero value.
        ''' </summary>
        <DataMember(Name:="RunIcon", EmitDefaultValue:=False)> Private m_RunIcon As RunIcon
        Public Property RunIcon() As RunIcon
            Get
                Return m_RunIcon
            End Get
            Set(ByVal value As RunIcon)
                m_RunIcon = value
            End Set
        End Property

        <DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False), DataField("serviceprocessschedule_id")> Private m_ServiceProcessScheduleId As Integer
        Public Property ServiceProcessScheduleId() As Integer
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessScheduleId = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is ScheduleName, but the DataField tag is "description", so renaming one
        ''' does not change the other.
        ''' </summary>
        <DataMember(Name:="ScheduleName", EmitDefaultValue:=False), DataField("description")> Private m_ScheduleName As String
        Public Property ScheduleName() As String
            Get
                Return m_ScheduleName
            End Get
            Set(ByVal value As String)
                m_ScheduleName = value
            End Set
        End Property

        <DataMember(Name:="JobTypeDscr", EmitDefaultValue:=False)> Private m_JobTypeDscr As String
        Public Property JobTypeDscr() As String
            Get
                Return m_JobTypeDscr
            End Get
            Set(ByVal value As String)
                m_JobTypeDscr = value
            End Set
        End Property

        <DataMember(Name:="StartDateDscr", EmitDefaultValue:=False)> Private m_StartDateDscr As String
        Public Property StartDateDscr() As String
            Get
                Return m_StartDateDscr
            End Get
            Set(ByVal value As String)
                m_StartDateDscr = value
            End Set
        End Property

        <DataMember(Name:="Frequency", EmitDefaultValue:=False)> Private m_Frequency As String
        Public Property Frequency() As String
            Get
                Return m_Frequency
            End Get
            Set(ByVal value As String)
                m_Frequency = value
            End Set
        End Property

        ''' <summary>
        ''' m_LastRunStatusFlags, m_LastRunIcon and m_MasterScheduleId are Protected rather than
        ''' Private, so subclasses can set them directly; they are still serialized under their
        ''' DataMember names.
        ''' </summary>
        <DataMember(Name:="LastRunStatusFlags", EmitDefaultValue:=False), DataField("lastrun_statusflags")> Protected m_LastRunStatusFlags As Integer
        Public Property LastRunStatusFlags() As Integer
            Get
                Return m_LastRunStatusFlags
            End Get
            Set(ByVal value As Integer)
                m_LastRunStatusFlags = value
            End Set
        End Property

        <DataMember(Name:="LastRunIcon", EmitDefaultValue:=False)> Protected m_LastRunIcon As RunIcon
        Public Property LastRunIcon() As RunIcon
            Get
                Return m_LastRunIcon
            End Get
            Set(ByVal value As RunIcon)
                m_LastRunIcon = value
            End Set
        End Property

        ''' <summary>
        ''' None of the three callbacks touches HeartBeatDscr, so a whitespace value is sent as is,
        ''' and an omitted one stays Nothing after deserialization.
        ''' </summary>
        <DataMember(Name:="HeartBeatDscr", EmitDefaultValue:=False)> Private m_HeartBeatDscr As String
        Public Property HeartBeatDscr() As String
            Get
                Return m_HeartBeatDscr
            End Get
            Set(ByVal value As String)
                m_HeartBeatDscr = value
            End Set
        End Property

        <DataMember(Name:="MasterScheduleId", EmitDefaultValue:=False), DataField("masterschedule_id")> Protected m_MasterScheduleId As Integer
        Public Property MasterScheduleId() As Integer
            Get
                Return m_MasterScheduleId
            End Get
            Set(ByVal value As Integer)
                m_MasterScheduleId = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, each of ScheduleName, JobTypeDscr, StartDateDscr and Frequency that is
        ''' Nothing, empty or whitespace becomes Nothing and is left out; for example, a Frequency
        ''' of a single space is not sent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ScheduleName) Then
                m_ScheduleName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_JobTypeDscr) Then
                m_JobTypeDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StartDateDscr) Then
                m_StartDateDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Frequency) Then
                m_Frequency = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, those four strings are reset from Nothing to String.Empty, so the
        ''' sender's row holds no Nothing. A whitespace value becomes "" and is not restored.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ScheduleName Is Nothing Then
                m_ScheduleName = String.Empty
            End If
            If m_JobTypeDscr Is Nothing Then
                m_JobTypeDscr = String.Empty
            End If
            If m_StartDateDscr Is Nothing Then
                m_StartDateDscr = String.Empty
            End If
            If m_Frequency Is Nothing Then
                m_Frequency = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Omitted strings arrive as Nothing and become String.Empty here, so callers can read the
        ''' four strings without null checks.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ScheduleName Is Nothing Then
                m_ScheduleName = String.Empty
            End If
            If m_JobTypeDscr Is Nothing Then
                m_JobTypeDscr = String.Empty
            End If
            If m_StartDateDscr Is Nothing Then
                m_StartDateDscr = String.Empty
            End If
            If m_Frequency Is Nothing Then
                m_Frequency = String.Empty
            End If
        End Sub
    End Class

End Namespace
