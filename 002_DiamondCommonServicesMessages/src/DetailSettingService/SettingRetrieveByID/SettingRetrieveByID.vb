' Defines the messages that retrieve a single PolicyDetailSetting by its id and version id. The
' two keys go in RequestData, and the found setting comes back in ResponseData's DetailSetting.
' Default values are omitted, so an unset key reads as 0 and a Nothing setting reads as Nothing.
Imports Diamond.Common.Objects.Policy

Namespace DetailSettingService.SettingRetrieveByID
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettingId", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettingId As Integer


    ''' <summary>
    ''' Omitted when 0, like the id above, so leaving the version unset sends only
    ''' PolicyDetailSettingId.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettingVersionId", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettingVersionId As Integer

#End Region

#Region "Public Properties"
    Public Property PolicyDetailSettingId() As Integer
        Get
            Return m_PolicyDetailSettingId
        End Get
        Set(ByVal value As Integer)
            m_PolicyDetailSettingId = value
        End Set
    End Property

    Public Property PolicyDetailSettingVersionId() As Integer
        Get
            Return m_PolicyDetailSettingVersionId
        End Get
        Set(ByVal value As Integer)
            m_PolicyDetailSettingVersionId = value
        End Set
    End Property


#End Region

End Class

<System.Runtime.Serialization.DataContract()> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"
    ''' <summary>
    ''' A Nothing setting is not written, and no hook replaces it on reading, so callers must check
    ''' DetailSetting for Nothing.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="DetailSetting", EmitDefaultValue:=False)> _
    Private m_DetailSetting As PolicyDetailSetting
#End Region

#Region "Public Properties"
    Public Property DetailSetting() As Objects.Policy.PolicyDetailSetting
        Get
            Return m_DetailSetting
        End Get
        Set(ByVal value As Objects.Policy.PolicyDetailSetting)
            m_DetailSetting = value
        End Set
    End Property


#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="SettingRetrieveByID.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="SettingRetrieveByID.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
