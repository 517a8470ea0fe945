' Message types for deleting one schedule, identified by ServiceProcessScheduleId, with a Success
' flag in the reply. The request and response classes use the DeleteSchedule.Request and
' DeleteSchedule.Response wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.DeleteSchedule

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> Private m_ServiceProcessScheduleId As Integer
        Public Property ServiceProcessScheduleId() As Integer
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessScheduleId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is never written because EmitDefaultValue is False. A missing element
        ''' deserializes to False, so the receiver cannot tell an explicit False from an absent
        ''' value.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteSchedule.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteSchedule.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
