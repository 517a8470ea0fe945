Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Processes

Namespace UtilityService.GetGenericProcessStatus

    ''' <summary>
    ''' Identifies one process log entry to look up. A GenericProcessLogId of 0 is not written to
    ''' the message, so the service sees 0 for an unset id.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)> _
        Private m_GenericProcessLogId As Integer
        Public Property GenericProcessLogId() As Integer
            Get
                Return m_GenericProcessLogId
            End Get
            Set(value As Integer)
                m_GenericProcessLogId = value
            End Set
        End Property

        ''' <summary>
        ''' The explicit 0 equals the Integer default, so with EmitDefaultValue off an unset UserId
        ''' is never sent.
        ''' </summary>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Private m_UserId As Integer = 0

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(value As Integer)
                m_UserId = value
            End Set
        End Property

    End Class

    ''' <summary>Response data for GetGenericProcessStatus.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing when no entry is returned; a Nothing value is omitted from the response rather
        ''' than sent as an empty element.
        ''' </summary>
        <DataMember(Name:="LogEntry", EmitDefaultValue:=False)> _
        Private m_LogEntry As GenericProcessLog
        Public Property LogEntry() As GenericProcessLog
            Get
                Return m_LogEntry
            End Get
            Set(value As GenericProcessLog)
                m_LogEntry = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The message wrappers add no members, so the operation's payload travels through the generic
    ''' base types bound to the data classes above.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="GetGenericProcessStatus.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetGenericProcessStatus.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
