' Message types for loading one schedule by ServiceProcessScheduleId. The reply carries the full
' Schedule object plus two lightweight lists: JobItems, holding job id/description pairs, and
' OtherSchedules, holding schedule id/description pairs. Both lists are created on first access
' through their getters. JobItem and ScheduleItem drop a blank Description before writing, then
' restore String.Empty after writing and after reading, so user code never sees Nothing there.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.LoadSchedule

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False means an id of 0 is not sent and arrives as 0, the same as an
        ''' unset id.
        ''' </summary>
        <DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> Private m_ServiceProcessScheduleId As Integer
        Public Property ServiceProcessScheduleId() As Integer
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessScheduleId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Id/description pair for one job. The DataField tags pair each field with a lowercase name
    ''' such as serviceprocessjob_id, while DataMember sets the wire name.
    ''' </summary>
    <DataContract()> _
    Public Class JobItem
        Inherits Objects.InsObject

        <DataField("serviceprocessjob_id"), DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> Private m_ServiceProcessJobId As Integer
        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property

        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a Description that is Nothing, empty or whitespace-only becomes Nothing
        ''' so the element is omitted; a tab-only description, for example, is not sent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, Nothing goes back to String.Empty, so a description that held only spaces
        ''' is left as "" on the sending object, not its former value.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An omitted description deserializes as Nothing and is turned into String.Empty here, so
        ''' Description is never Nothing after reading.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Same shape and string handling as JobItem but keyed by ServiceProcessScheduleId; this is the
    ''' element type of OtherSchedules.
    ''' </summary>
    <DataContract()> _
    Public Class ScheduleItem
        Inherits Objects.InsObject

        <DataField("serviceprocessschedule_id"), DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> Private m_ServiceProcessScheduleId As Integer
        Public Property ServiceProcessScheduleId() As Integer
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessScheduleId = value
            End Set
        End Property

        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as JobItem: blank or whitespace descriptions become Nothing so they are left
        ''' out of the message.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
    End Class

    <DataContract(), KnownType(GetType(JobItem)), KnownType(GetType(ScheduleItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Not created on demand; when never assigned it is Nothing, is omitted from the message
        ''' and reaches the caller as Nothing.
        ''' </summary>
        <DataMember(Name:="Schedule", EmitDefaultValue:=False)> Private m_Schedule As Objects.ScheduleRunner.Schedule
        Public Property Schedule() As Objects.ScheduleRunner.Schedule
            Get
                Return m_Schedule
            End Get
            Set(ByVal value As Objects.ScheduleRunner.Schedule)
                m_Schedule = value
            End Set
        End Property

        ''' <summary>
        ''' Lazy: the first read of JobItems creates an empty collection, after which an empty list
        ''' is written rather than omitted. If the getter is never read, the element is omitted, and
        ''' the receiver's getter creates an empty list on first access.
        ''' </summary>
        <DataMember(Name:="JobItems", EmitDefaultValue:=False)> Private m_JobItems As Objects.InsCollection(Of JobItem)
        Public ReadOnly Property JobItems As Objects.InsCollection(Of JobItem)
            Get
                If m_JobItems Is Nothing Then
                    m_JobItems = New Objects.InsCollection(Of JobItem)
                End If
                Return m_JobItems
            End Get
        End Property

        ''' <summary>
        ''' Same lazy creation as JobItems, so OtherSchedules never returns Nothing.
        ''' </summary>
        <DataMember(Name:="OtherSchedules", EmitDefaultValue:=False)> Private m_OtherSchedules As Objects.InsCollection(Of ScheduleItem)
        Public ReadOnly Property OtherSchedules As Objects.InsCollection(Of ScheduleItem)
            Get
                If m_OtherSchedules Is Nothing Then
                    m_OtherSchedules = New Objects.InsCollection(Of ScheduleItem)
                End If
                Return m_OtherSchedules
            End Get
        End Property
        ''' <summary>
        ''' Empty callbacks; the lazy getters stand in for any fix-up after deserialization.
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

    <MessageContract(WrapperName:="LoadSchedule.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadSchedule.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
