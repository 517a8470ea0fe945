' Defines the request and response for saving a schedule. The request wraps one Schedule object
' and the response reports a success flag, both named by message contracts for the SaveSchedule
' operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization
Imports Diamond.Common.Objects.ScheduleRunner

Namespace ScheduleRunnerService.SaveSchedule

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing schedule is omitted from the message and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="Schedule", EmitDefaultValue:=False)> Private m_Schedule As Schedule

        Public Property Schedule As Schedule
            Get
                Return m_Schedule
            End Get
            Set(value As Schedule)
                m_Schedule = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a receiver cannot tell an explicit False from a flag that was
        ''' never sent.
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


    <MessageContract(WrapperName:="SaveSchedule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SaveSchedule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
