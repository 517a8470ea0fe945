' Messages for writing an XSL map record to a file: the request carries one InterfaceXSLMaps
' object plus a file name, and the response returns a success flag and a record id. The request's
' serialization hooks keep ImportFileName off the wire when it is blank. Afterwards the name reads
' as an empty string rather than Nothing, on both sender and receiver.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.SaveXSLMapToFile
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    <DataMember(Name:="InterfaceXSLMaps", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMaps As InterfaceXSLMaps

    <DataMember(Name:="ImportFileName", EmitDefaultValue:=False)>
    Private m_ImportFileName As String

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Read-only with no lazy creation, so the map object is present only when the request came
    ''' through deserialization.
    ''' </summary>
    Public ReadOnly Property InterfaceXSLMaps() As InterfaceXSLMaps
        Get
            Return m_InterfaceXSLMaps
        End Get
    End Property

    Public Property ImportFileName() As String
        Get
            Return m_ImportFileName
        End Get
        Set(ByVal Value As String)
            m_ImportFileName = Value

        End Set
    End Property


    ''' <summary>
    ''' Blank or whitespace names become Nothing so that EmitDefaultValue drops the element; for
    ''' example "  " is not sent at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        If String.IsNullOrWhiteSpace(m_ImportFileName) Then
            m_ImportFileName = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Runs after writing on the sender's own object, so a name of "  " ends up as an empty string
    ''' rather than the original spaces.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_ImportFileName Is Nothing Then
            m_ImportFileName = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' An absent element leaves the field Nothing, because the serializer does not run
    ''' constructors; this turns it into an empty string.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        If m_ImportFileName Is Nothing Then
            m_ImportFileName = String.Empty
        End If

    End Sub

#End Region


#Region " Base Class Support "


#End Region

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    <DataMember(Name:="InterfaceXSLMapsId", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMapsId As Integer


#End Region

#Region " Base Class Support "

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

    Public Property InterfaceXSLMapsId() As Integer
        Get
            Return m_InterfaceXSLMapsId
        End Get
        Set(ByVal Value As Integer)
            m_InterfaceXSLMapsId = Value
        End Set
    End Property


#End Region

End Class


<MessageContract(WrapperName:="SaveXSLMapToFile.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveXSLMapToFile.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
