' Defines the request and response for saving a service process job. The request wraps one
' ServiceProcessJob object and the response reports its outcome in a Result flag, both named by
' message contracts for the SaveJob operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.SaveJob

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing job is omitted from the message and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As ServiceProcessJob

        Public Property Job As ServiceProcessJob
            Get
                Return m_Job
            End Get
            Set(value As ServiceProcessJob)
                m_Job = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a receiver reads False both for a failed save and for a missing
        ''' value.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)> Private m_Result As Boolean

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(value As Boolean)
                m_Result = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="SaveJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SaveJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
