' Messages that send an InterfaceXSLMaps record and its InterfaceXSLMapsVersion in one request and
' return a single success flag. Both request objects are exposed read-only, so their values arrive
' only through deserialization of the private fields.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.UpdateInterfaceXSLMaps
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    '
    ' Note these 2 objects should be passed across the wire together.
    '
    <DataMember(Name:="InterfaceXSLMaps", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMaps As InterfaceXSLMaps

    ''' <summary>
    ''' Left out of the message when Nothing; the receiver then sees Nothing for this property even
    ''' if InterfaceXSLMaps is set.
    ''' </summary>
    <DataMember(Name:="InterfaceXSLMapsVersion", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMapsVersion As InterfaceXSLMapsVersion


#Region " Property Routines "

    Public ReadOnly Property InterfaceXSLMaps() As InterfaceXSLMaps
        Get
            Return m_InterfaceXSLMaps
        End Get
    End Property

    Public ReadOnly Property InterfaceXSLMapsVersion() As InterfaceXSLMapsVersion
        Get
            Return m_InterfaceXSLMapsVersion
        End Get
    End Property

#End Region


End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' False is never written because of EmitDefaultValue, so the reader's field default stands in
    ''' for it.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean


#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Returns True if the save succeeded
    ''' </summary>
    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal Value As Boolean)
            m_Success = Value
        End Set
    End Property

#End Region

#Region " Methods "



#End Region


End Class


<MessageContract(WrapperName:="UpdateInterfaceXSLMaps.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="UpdateInterfaceXSLMaps.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
