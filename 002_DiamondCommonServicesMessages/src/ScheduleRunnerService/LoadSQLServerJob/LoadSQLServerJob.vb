' Defines the request and response for fetching one SQL Server job. The request carries a single
' integer job identifier and the response carries the matching job object, each wrapped by a
' message contract named after the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.LoadSQLServerJob

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An identifier of 0 is the default and is not written, so the receiver also reads 0 and
        ''' cannot tell it apart from a value that was never set.
        ''' </summary>
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> Private m_ServiceProcessJobId As Integer

        Public Property ServiceProcessJobId As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' A Nothing job is omitted from the message and stays Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="Job", EmitDefaultValue:=False)> Private m_Job As SQLServerJob

        Public Property Job As SQLServerJob
            Get
                Return m_Job
            End Get
            Set(value As SQLServerJob)
                m_Job = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadSQLServerJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadSQLServerJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
