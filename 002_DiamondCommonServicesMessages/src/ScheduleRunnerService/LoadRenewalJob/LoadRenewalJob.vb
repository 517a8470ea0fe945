Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadRenewalJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An Id of 0 is not written and arrives as 0, the same as a request whose Id was never
        ''' set.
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
        ''' When Job is Nothing it is omitted and stays Nothing on the receiver. No default object
        ''' exists, so check before use.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.RenewalJob
        Public Property Job() As Objects.ScheduleRunner.RenewalJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.RenewalJob)
                m_Job = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadRenewalJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRenewalJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
