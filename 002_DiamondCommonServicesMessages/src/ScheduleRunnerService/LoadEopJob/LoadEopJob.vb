' Message types for fetching one job as an EopJob object. The request names the job by
' ServiceProcessJobId, and the reply hands back the loaded object in Job. Both are wrapped under
' the LoadEopJob.Request and LoadEopJob.Response names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadEopJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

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
        ''' Omitted from the message when Nothing, so a reply whose Job was never set arrives with
        ''' Job still Nothing, and callers have to check it before use.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.EopJob
        Public Property Job As Objects.ScheduleRunner.EopJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.EopJob)
                m_Job = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadEopJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEopJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
