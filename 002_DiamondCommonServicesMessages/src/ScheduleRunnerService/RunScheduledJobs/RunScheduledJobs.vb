' Defines the message pair for a run of scheduled jobs that needs no input beyond the shared
' request base. The response reports a success flag and a process message. Its serialization hooks
' drop a blank message from the wire, and make the message read as an empty string after a write
' or a read.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization

Namespace ScheduleRunnerService.RunScheduledJobs
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is never written, so a receiver reads False both for an
        ''' explicit failure and for a missing value.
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

        <DataMember(Name:="ProcessMessage", EmitDefaultValue:=False)> Private m_ProcessMessage As String

        Public Property ProcessMessage As String
            Get
                Return m_ProcessMessage
            End Get
            Set(value As String)
                m_ProcessMessage = value
            End Set
        End Property

        ''' <summary>
        ''' An empty or whitespace-only message becomes Nothing here so that it is omitted from the
        ''' message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_ProcessMessage)) Then
                m_ProcessMessage = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a whitespace-only message ends up empty on the
        ''' sender too.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (Me.m_ProcessMessage Is Nothing) Then
                Me.m_ProcessMessage = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' A message that arrived without this member reads it as String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (Me.m_ProcessMessage Is Nothing) Then
                Me.m_ProcessMessage = String.Empty
            End If
        End Sub

    End Class

    <MessageContract(WrapperName:="RunScheduledJobs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="RunScheduledJobs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
