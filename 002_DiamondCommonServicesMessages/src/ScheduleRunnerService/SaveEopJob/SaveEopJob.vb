' Defines the request and response for saving an EopJob. The request carries the job object and
' the response carries a single success flag, each wrapped under a message contract named after
' the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.SaveEopJob
   
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing job is left out of the message and reads back as Nothing on the receiver.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As EopJob

        Public Property Job As EopJob
            Get
                Return m_Job
            End Get
            Set(value As EopJob)
                m_Job = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a missing flag and a reported failure both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveEopJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveEopJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
