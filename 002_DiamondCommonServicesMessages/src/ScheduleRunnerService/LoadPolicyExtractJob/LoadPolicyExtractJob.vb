Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.LoadPolicyExtractJob

    ''' <summary>
    ''' Request payload naming the job to load; with EmitDefaultValue False, an id of 0 is left out
    ''' of the serialized message and reads back as 0.
    ''' </summary>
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
        ''' Left out of the serialized response when Nothing, so a caller receiving it sees Job as
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As Objects.ScheduleRunner.PolicyExtractJob
        Public Property Job() As Objects.ScheduleRunner.PolicyExtractJob
            Get
                Return m_Job
            End Get
            Set(value As Objects.ScheduleRunner.PolicyExtractJob)
                m_Job = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The WrapperName sets the message's wrapper element, and its pairing with RequestData fixes
    ''' the payload type.
    ''' </summary>
    <MessageContract(WrapperName:="LoadPolicyExtractJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Counterpart reply message, carrying ResponseData under its own wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadPolicyExtractJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
