' Defines the request and response for saving a renewal job. The request wraps one RenewalJob
' object and the response reports a success flag, both named by message contracts for the
' SaveRenewalJob operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.SaveRenewalJob
    
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing job is omitted from the message and stays Nothing on the receiver.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As RenewalJob

        Public Property Job As RenewalJob
            Get
                Return m_Job
            End Get
            Set(value As RenewalJob)
                m_Job = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Not written when False, so the receiver reads False whether the flag was sent or
        ''' missing.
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

    <MessageContract(WrapperName:="SaveRenewalJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SaveRenewalJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
