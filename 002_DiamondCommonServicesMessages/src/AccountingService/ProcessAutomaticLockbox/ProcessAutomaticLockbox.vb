' Defines the messages for automatic lockbox processing. The request carries only a
' SendNotifications flag; the response returns a success flag, an integer WaitInterval and its own
' SendNotifications flag. Request and Response wrap the data classes in message contracts with
' fixed wrapper names. Only System namespaces are imported, as no domain types appear in these
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.ProcessAutomaticLockbox
<DataContract()> _
        Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent only when True; an absent element deserializes as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SendNotifications")> Private m_SendNotifications As Boolean
        Public Property SendNotifications() As Boolean
            Get
                Return m_SendNotifications
            End Get
            Set(ByVal value As Boolean)
                m_SendNotifications = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' An interval of 0 is left off the wire and reads back as 0, the same as an unset value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="WaitInterval")> Private m_WaitInterval As Integer
        Public Property WaitInterval() As Integer
            Get
                Return m_WaitInterval
            End Get
            Set(ByVal value As Integer)
                m_WaitInterval = value
            End Set
        End Property

        ''' <summary>
        ''' A separate field from the request's flag: the two are independent and nothing here
        ''' copies one to the other.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SendNotifications")> Private m_SendNotifications As Boolean
        Public Property SendNotifications() As Boolean
            Get
                Return m_SendNotifications
            End Get
            Set(ByVal value As Boolean)
                m_SendNotifications = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessAutomaticLockbox.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessAutomaticLockbox.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
