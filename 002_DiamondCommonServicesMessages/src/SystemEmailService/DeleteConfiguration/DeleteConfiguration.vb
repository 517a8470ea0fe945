' Messages that send a collection of SystemEmail Configuration objects for deletion and return a
' success flag. The request getter creates the collection on first read, so callers fill it
' through Items instead of assigning it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.SystemEmail

Namespace SystemEmailService.DeleteConfiguration

''' <summary>
''' KnownType tells the serializer that the collection can hold Configuration items.
''' </summary>
<DataContract(),
 KnownType(GetType(Configuration))>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    <DataMember(Name:="Configuration", EmitDefaultValue:=False)>
    Private m_Configuration As InsCollection(Of Configuration) = Nothing

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Items is the only way to reach the private Configuration field; once it has been read, an
    ''' empty collection is sent rather than left out.
    ''' </summary>
    Public ReadOnly Property Items() As InsCollection(Of Configuration)
        Get
            If m_Configuration Is Nothing Then
                m_Configuration = New InsCollection(Of Configuration)
            End If

            Return m_Configuration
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
    ''' A False result is not written and reads back as False.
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

<MessageContract(WrapperName:="DeleteConfiguration.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="DeleteConfiguration.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
