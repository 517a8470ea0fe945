' Carries a batch of XSL map records to the save operation and brings back a success flag and one
' record id. RequestData holds an InsCollection of InterfaceXSLMaps that reaches its property only
' through deserialization. ResponseData holds the outcome, and Request and Response wrap each side
' in a named message body.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Processes


Namespace ProcessService.SaveXSLMap
''' <summary>
''' KnownType lets the serializer accept InterfaceXSLMaps items inside the collection when it reads
''' the request.
''' </summary>
<DataContract(),
 KnownType(GetType(InterfaceXSLMaps))>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    <DataMember(Name:="InterfaceXSLMaps", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMaps As InsCollection(Of Processes.InterfaceXSLMaps)

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' There is no setter and no lazy creation, so this returns Nothing unless the field was filled
    ''' when the request was deserialized.
    ''' </summary>
    Public ReadOnly Property InterfaceXSLMaps() As InsCollection(Of Processes.InterfaceXSLMaps)
        Get

            Return m_InterfaceXSLMaps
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
    ''' With EmitDefaultValue off, a False result is left out of the message, and the reader still
    ''' gets False from the field default.
    ''' </summary>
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

#Region " Methods "


#End Region

End Class

<MessageContract(WrapperName:="SaveXSLMap.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Methods "

#End Region

End Class

<MessageContract(WrapperName:="SaveXSLMap.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region

End Class

End Namespace
