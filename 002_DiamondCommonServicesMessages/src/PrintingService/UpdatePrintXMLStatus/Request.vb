' Identifies a print XML record by policy, image number and PrintXMLId, and carries flags to
' update its batch status, its real-time status, or both. Request wraps the data as
' UpdatePrintXMLStatus.Request. Each status comes as a Boolean flag paired with a status id, and
' every member is omitted at 0 or False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.UpdatePrintXMLStatus

Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

    ''' <summary>
    ''' A PrintXMLId of 0 is omitted, just like an unset id.
    ''' </summary>
    <DataMember(Name:="PrintXMLId", EmitDefaultValue:=False)> _
    Protected m_PrintXMLId As Integer

    Public Property PrintXMLId() As Integer
        Get
            Return m_PrintXMLId
        End Get
        Set(value As Integer)
            m_PrintXMLId = value
        End Set
    End Property

    ''' <summary>
    ''' The flag travels separately from BatchStatusId. Setting UpdateBatchStatus to True with
    ''' BatchStatusId 0 sends the flag and no BatchStatusId member, and the receiver reads that id
    ''' as 0.
    ''' </summary>
    <DataMember(Name:="UpdateBatchStatus", EmitDefaultValue:=False)> _
    Protected m_UpdateBatchStatus As Boolean

    Public Property UpdateBatchStatus() As Boolean
        Get
            Return m_UpdateBatchStatus
        End Get
        Set(value As Boolean)
            m_UpdateBatchStatus = value
        End Set
    End Property

    <DataMember(Name:="BatchStatusId", EmitDefaultValue:=False)> _
    Protected m_BatchStatusId As Integer

    Public Property BatchStatusId() As Integer
        Get
            Return m_BatchStatusId
        End Get
        Set(value As Integer)
            m_BatchStatusId = value
        End Set
    End Property

    ''' <summary>
    ''' The real-time pair follows the same rule. The id's wire name is RealtimeStatusId, with a
    ''' lowercase t, and a client must match that spelling exactly.
    ''' </summary>
    <DataMember(Name:="UpdateRealTimeStatus", EmitDefaultValue:=False)> _
    Protected m_UpdateRealTimeStatus As Boolean

    Public Property UpdateRealTimeStatus() As Boolean
        Get
            Return m_UpdateRealTimeStatus
        End Get
        Set(value As Boolean)
            m_UpdateRealTimeStatus = value
        End Set
    End Property

    <DataMember(Name:="RealtimeStatusId", EmitDefaultValue:=False)> _
    Protected m_RealtimeStatusId As Integer

    Public Property RealtimeStatusId() As Integer
        Get
            Return m_RealtimeStatusId
        End Get
        Set(value As Integer)
            m_RealtimeStatusId = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="UpdatePrintXMLStatus.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
