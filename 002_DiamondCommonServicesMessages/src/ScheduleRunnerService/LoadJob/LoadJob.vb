' Message types for fetching one job as a general ServiceProcessJob: the request carries the
' ServiceProcessJobId, and the reply returns the loaded object in Job. Both travel under the
' LoadJob.Request and LoadJob.Response wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False drops an id of 0 from the message; the receiver reads 0 in that
        ''' case, the same as if it were never set.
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
        ''' Not written when Nothing, so a reply whose Job was never assigned reaches the caller
        ''' with Job still Nothing.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.ServiceProcessJob
        Public Property Job() As Objects.ScheduleRunner.ServiceProcessJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.ServiceProcessJob)
                m_Job = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
