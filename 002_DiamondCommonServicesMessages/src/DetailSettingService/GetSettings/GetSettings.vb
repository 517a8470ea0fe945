' Defines the messages that fetch detail settings, returned as a collection of PolicyDetailSetting
' in ResponseData. The request adds no fields of its own. The response's only member omits its
' default, and nothing fills it in after reading. A response sent with a Nothing collection
' therefore reads back as Nothing, not as an empty collection, so callers must check for Nothing.
Imports Diamond.Common.Objects

Namespace DetailSettingService.GetSettings
''' <summary>
''' Declares no data members, so the request carries only what it inherits from RequestDataBase.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Public Properties"




#End Region

End Class

''' <summary>
''' KnownType registers PolicyDetailSetting with the serializer so instances of it inside the
''' collection can be written and read.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyDetailSetting))> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"

    ''' <summary>
    ''' When this is Nothing the element is omitted. The getter does not create a collection, so the
    ''' receiver also gets Nothing.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettings", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettings As InsCollection(Of Objects.Policy.PolicyDetailSetting)


#End Region

#Region "Public Properties"

    Property PolicyDetailSettings() As Objects.InsCollection(Of Objects.Policy.PolicyDetailSetting)
        Get
            Return m_PolicyDetailSettings
        End Get
        Set(ByVal value As Objects.InsCollection(Of Objects.Policy.PolicyDetailSetting))
            m_PolicyDetailSettings = value
        End Set
    End Property

#End Region

#Region "Serialization Methods"
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


    End Sub

    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


    End Sub
#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettings.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)


End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettings.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
