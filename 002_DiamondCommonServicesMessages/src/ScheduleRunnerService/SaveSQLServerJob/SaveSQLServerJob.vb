' Defines the request and response for saving a SQL Server job. The request wraps one SQLServerJob
' object and the response reports its outcome in a Result flag, both named by message contracts
' for the SaveSQLServerJob operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.SaveSQLServerJob

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When this is Nothing it is left out of the message, and the receiver reads Nothing.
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is never written, so a failed save and a missing value read the
        ''' same.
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

    <MessageContract(WrapperName:="SaveSQLServerJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SaveSQLServerJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
