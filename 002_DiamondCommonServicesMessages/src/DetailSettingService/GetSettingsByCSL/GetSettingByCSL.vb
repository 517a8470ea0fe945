' Defines the messages that fetch the detail settings for one company-state-LOB id, filtered by a
' renewal flag and an effective date. The caller fills RequestData and sends it in Request. The
' matching PolicyDetailSetting items come back as a collection in ResponseData inside Response.
' Each member omits its default value, so an unset id, a False flag or a Nothing date does not
' appear on the wire and reads back as 0, False or Nothing. The response's serialization hooks
' leave the collection as received, so an omitted collection stays Nothing on the receiving side.
Imports Diamond.Common.Objects

Namespace DetailSettingService.GetSettingsByCSL
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    ''' <summary>
    ''' Sent only when non-zero. A caller that forgets to set it sends no CompanyStateLobId, and the
    ''' service reads 0.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Private m_CompanyStateLobId As Integer
    <Runtime.Serialization.DataMember(Name:="IsRenewal", EmitDefaultValue:=False)> _
    Private m_IsRenewal As Boolean
    ''' <summary>
    ''' Goes on the wire under the name EffectiveDate; the other lookups in this service call their
    ''' date DateGiven.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
    Private m_EffectiveDate As InsDateTime
#End Region

#Region "Public Properties"
    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            m_CompanyStateLobId = value
        End Set
    End Property

    Public Property IsRenewal() As Boolean
        Get
            Return m_IsRenewal
        End Get
        Set(ByVal value As Boolean)
            m_IsRenewal = value
        End Set
    End Property

    Public Property EffectiveDate() As InsDateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            m_EffectiveDate = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' KnownType lists PolicyDetailSetting so the serializer can handle the items in
''' PolicyDetailSettings.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyDetailSetting))> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"

    ''' <summary>
    ''' EmitDefaultValue False drops a Nothing collection from the message. Because there is no lazy
    ''' creation in the property, the receiver reads Nothing rather than an empty list.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettings", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettings As InsCollection(Of Objects.Policy.PolicyDetailSetting)


#End Region

#Region "Public Properties"


    Public Property PolicyDetailSettings() As Objects.InsCollection(Of Objects.Policy.PolicyDetailSetting)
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

<System.ServiceModel.MessageContract(WrapperName:="GetSettingsByCSL.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)


End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettingsByCSL.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
