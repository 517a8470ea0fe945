' Carries a request for the state of one renewal queue log entry, picked by its id, and a reply
' with a success flag and the RenewalQueueLog found. Each is wrapped in a message contract named
' for GetCurrentStatus.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Renewals

Namespace RenewalService.GetCurrentStatus
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, so the receiver cannot tell it from an id that was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RenewalQueueLogId")>
        Private m_RenewalQueueLogId As Integer

        Public Property RenewalQueueLogId As Integer
            Get
                Return m_RenewalQueueLogId
            End Get
            Set(value As Integer)
                m_RenewalQueueLogId = value
            End Set
        End Property

    End Class
#End Region

#End Region

#Region " Response "

#Region " Data Class "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a reply that lacks Success reads as failed.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        ''' <summary>
        ''' When no entry is set, this stays Nothing and is not sent. Check it before use even when
        ''' Success is True, because the two are set separately.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LogEntry")>
        Private m_LogEntry As RenewalQueueLog

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property LogEntry As RenewalQueueLog
            Get
                Return m_LogEntry
            End Get
            Set(value As RenewalQueueLog)
                m_LogEntry = value
            End Set
        End Property


    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="GetCurrentStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetCurrentStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region

End Namespace
