' Message types for fetching one job as a GenericExeJob: the request carries the
' ServiceProcessJobId, and the reply returns the loaded object in Job. Both use the
' LoadGenericExeJob.Request and LoadGenericExeJob.Response wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadGenericExeJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False a 0 id is dropped from the message and read back as 0, so 0
        ''' cannot be told apart from an id that was never set.
        ''' </summary>
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> Private m_ServiceProcessJobId As Integer
        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is not serialized, so a reply without a job deserializes with Job as Nothing;
        ''' check for it before dereferencing.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.GenericExeJob
        Public Property Job() As Objects.ScheduleRunner.GenericExeJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.GenericExeJob)
                m_Job = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadGenericExeJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGenericExeJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
