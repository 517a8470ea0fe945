' Messages that send SystemEmail ServerListItem entries for deletion and return a success flag.
' The request exposes a read-only collection that is created on first access, so servers are added
' to it in place.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace SystemEmailService.DeleteServer

<DataContract(),
 KnownType(GetType(Objects.SystemEmail.ServerListItem))>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Stays Nothing, and so is left out of the message, until the Servers getter runs.
    ''' </summary>
    <DataMember(Name:="Servers", EmitDefaultValue:=False)>
    Private m_Servers As InsCollection(Of Objects.SystemEmail.ServerListItem) = Nothing

#End Region

#Region " Property Routines "

    Public ReadOnly Property Servers() As InsCollection(Of Objects.SystemEmail.ServerListItem)
        Get
            ' After deserialization without a Servers element the field is Nothing; this check
            ' gives readers an empty collection instead.
            If m_Servers Is Nothing Then
                m_Servers = New InsCollection(Of Objects.SystemEmail.ServerListItem)
            End If

            Return m_Servers
        End Get
    End Property

#End Region

#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

    End Sub

#End Region

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' False is omitted on the wire and restored by the field default.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region

#Region " Property Routines "

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal Value As Boolean)
            m_Success = Value
        End Set
    End Property

#End Region

End Class

<MessageContract(WrapperName:="DeleteServer.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="DeleteServer.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
