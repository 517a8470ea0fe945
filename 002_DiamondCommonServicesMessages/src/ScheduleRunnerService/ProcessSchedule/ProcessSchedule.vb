' Defines the message pair for running one schedule. The request carries schedule and log
' identifiers, an operation value and, set only by its constructor, the name of the machine that
' built it. DataContractSerializer does not run constructors when reading, so the receiver sees
' that machine name exactly as sent. The response returns a status, a process message and a log
' identifier. Its serialization hooks keep a blank ProcessMessage out of the message, while making
' it read as an empty string after a write or a read.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Reflection
Namespace ScheduleRunnerService.ProcessSchedule


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This field has no setter, so on the sending side the constructor is its only writer, and
        ''' deserialization fills it straight from the message. When it is left Nothing it is
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="MachineName", EmitDefaultValue:=False)> Private m_MachineName As String

        Public ReadOnly Property MachineName As String
            Get
                Return m_MachineName
            End Get
        End Property


        <DataMember(Name:="ScheduleId", EmitDefaultValue:=False)> Private m_ScheduleId As Integer

        Public Property ScheduleId As Integer
            Get
                Return m_ScheduleId
            End Get
            Set(value As Integer)
                m_ScheduleId = value
            End Set
        End Property


        ''' <summary>
        ''' The response carries a field with the same name, so a log identifier can travel in both
        ''' directions. A value of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ScheduleLogId", EmitDefaultValue:=False)> Private m_ScheduleLogId As Integer

        Public Property ScheduleLogId As Integer
            Get
                Return m_ScheduleLogId
            End Get
            Set(value As Integer)
                m_ScheduleLogId = value
            End Set
        End Property

        <DataMember(Name:="Operation", EmitDefaultValue:=False)> Private m_Operation As OperationType

        Public Property Operation As OperationType
            Get
                Return m_Operation
            End Get
            Set(value As OperationType)
                m_Operation = value
            End Set
        End Property

        ''' <summary>
        ''' Records the local machine name unless the process was started through the Visual Basic
        ''' Windows Forms application framework, in which case MachineName stays Nothing.
        ''' </summary>
        Sub New()
            Try
                ' GetEntryAssembly returns Nothing when the process was not started from a managed
                ' executable, and in that case no name is recorded.
                Dim entryAssembly As Assembly = Assembly.GetEntryAssembly()

                If entryAssembly IsNot Nothing Then
                    If entryAssembly.EntryPoint IsNot Nothing Then
                        ' Tests the base type of the class that declares the entry method. For
                        ' example, a service whose Main sits in a Module has Object as that base
                        ' type, which is not assignable to WindowsFormsApplicationBase, so the
                        ' name is recorded. An entry point in a class deriving from
                        ' WindowsFormsApplicationBase skips it.
                        If Not GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).IsAssignableFrom(entryAssembly.EntryPoint.ReflectedType.BaseType) Then
                            Me.m_MachineName = Environment.MachineName
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any failure in the reflection steps is written to the trace and swallowed, so
                ' building a request never throws from here, and MachineName then stays Nothing.
                Trace.WriteLine(ex.ToString)
            End Try
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Status", EmitDefaultValue:=False)> Private m_Status As OperationStatus

        Public Property Status As OperationStatus
            Get
                Return m_Status
            End Get
            Set(value As OperationStatus)
                m_Status = value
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

        <DataMember(Name:="ScheduleLogId", EmitDefaultValue:=False)> Private m_ScheduleLogId As Integer

        Public Property ScheduleLogId As Integer
            Get
                Return m_ScheduleLogId
            End Get
            Set(value As Integer)
                m_ScheduleLogId = value
            End Set
        End Property

        ''' <summary>
        ''' Turns an empty or whitespace-only message into Nothing just before writing, so that with
        ''' EmitDefaultValue False it is left out of the message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_ProcessMessage)) Then
                m_ProcessMessage = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts back an empty string after writing, so the sender's object reads String.Empty
        ''' rather than Nothing. For example, a message of three spaces is dropped from the wire,
        ''' and afterwards it reads as an empty string on both sides.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (Me.m_ProcessMessage Is Nothing) Then
                Me.m_ProcessMessage = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' A response that arrived without ProcessMessage reads it as String.Empty on the receiver.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (Me.m_ProcessMessage Is Nothing) Then
                Me.m_ProcessMessage = String.Empty
            End If
        End Sub

    End Class

    <MessageContract(WrapperName:="ProcessSchedule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Creates the payload up front, so callers can set ScheduleId and the other fields without
        ''' building RequestData themselves. This is also the point where MachineName gets recorded.
        ''' </summary>
        Sub New()
            RequestData = New RequestData()
        End Sub
    End Class

    <MessageContract(WrapperName:="ProcessSchedule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
