' Messages that send one InterfaceXSLMapsVersion object to be saved and return whether the save
' worked.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.SaveXSLMapsVersion
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase


    ''' <summary>
    ''' The property has no setter, so this field is filled only when the request is deserialized;
    ''' an unset value is omitted from the message.
    ''' </summary>
    <DataMember(Name:="InterfaceXSLMapsVersion", EmitDefaultValue:=False)>
    Private m_InterfaceXSLMapsVersion As InterfaceXSLMapsVersion

#Region " Property Routines "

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
    ''' False is the field default and, with EmitDefaultValue off, is never written, so a missing
    ''' element and a failed save read the same.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean


#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Return True if save succeeded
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



End Class


<MessageContract(WrapperName:="SaveXSLMapsVersion.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveXSLMapsVersion.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
