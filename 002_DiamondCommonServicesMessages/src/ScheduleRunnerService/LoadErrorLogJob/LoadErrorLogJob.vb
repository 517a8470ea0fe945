' Message types for fetching one job as an ErrorLogJob: the request carries the
' ServiceProcessJobId, and the reply returns the loaded object in Job. Both travel under the
' LoadErrorLogJob.Request and LoadErrorLogJob.Response wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadErrorLogJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not sent because EmitDefaultValue is False; the service side sees 0
        ''' whether it was set to 0 or never set.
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
        ''' Left out of the message when Nothing, so if no job is assigned the caller receives Job
        ''' as Nothing rather than an empty object.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.ErrorLogJob
        Public Property Job() As Objects.ScheduleRunner.ErrorLogJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.ErrorLogJob)
                m_Job = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadErrorLogJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadErrorLogJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
