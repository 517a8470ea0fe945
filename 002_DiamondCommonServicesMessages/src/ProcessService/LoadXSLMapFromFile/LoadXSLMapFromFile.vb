Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace ProcessService.LoadXSLMapFromFile
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ' This will return True if the file was read 
    ' If it fails to read the file or write the InterfaceXSLMaps record
    ' it will return False

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ' This returns the Full Map
    ' NOTE: If the File is Zipped and Obfuscated
    ' It returns the Zipped and Obfuscated string
    <DataMember(Name:="FullMap", EmitDefaultValue:=False)>
    Private m_FullMap As String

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

    ''' <summary>
    ''' Never Nothing after a send or after deserialization. An absent map reads as String.Empty.
    ''' </summary>
    Public Property FullMap As String
        Get
            Return m_FullMap
        End Get
        Set(ByVal Value As String)
            m_FullMap = Value
        End Set
    End Property

#End Region

#Region "On Serial OnDeSerial "

    ''' <summary>
    ''' Blank or whitespace-only map text becomes Nothing so it is omitted from the message.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        If String.IsNullOrWhiteSpace(m_FullMap) Then
            m_FullMap = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Restores String.Empty on the sender once writing is done.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_FullMap Is Nothing Then
            m_FullMap = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' A missing FullMap arrives as Nothing and becomes String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        If m_FullMap Is Nothing Then
            m_FullMap = String.Empty
        End If

    End Sub

#End Region

End Class

<MessageContract(WrapperName:="LoadXSLMapFromFile.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="LoadXSLMapFromFile.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
