' Defines the messages that ask whether one detail setting is valid for a company-state-LOB id, a
' renewal flag and a date. The result is a single Boolean in ResponseData. The request uses the
' same four keys as the setting value and description lookups. Every member omits its default, so
' zeros, False and Nothing are never written.
Imports Diamond.Common.Objects

Namespace DetailSettingService.IsValidSetting
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    ''' <summary>
    ''' As with the other keys, a 0 id is omitted and read back as 0 by the service.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Private m_CompanyStateLobId As Integer
    <Runtime.Serialization.DataMember(Name:="IsRenewal", EmitDefaultValue:=False)> _
    Private m_IsRenewal As Boolean
    <Runtime.Serialization.DataMember(Name:="DateGiven", EmitDefaultValue:=False)> _
    Private m_DateGiven As InsDateTime
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettingId", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettingId As Integer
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

    Public Property DateGiven() As InsDateTime
        Get
            Return m_DateGiven
        End Get
        Set(ByVal value As InsDateTime)
            m_DateGiven = value
        End Set
    End Property

    Public Property PolicyDetailSettingId() As Integer
        Get
            Return m_PolicyDetailSettingId
        End Get
        Set(ByVal value As Integer)
            m_PolicyDetailSettingId = value
        End Set
    End Property


#End Region

End Class

<System.Runtime.Serialization.DataContract()> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"
    ''' <summary>
    ''' False is the Boolean default and is not written. The reader then gets False, so an invalid
    ''' result and a response without the element look the same.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="ValidSetting", EmitDefaultValue:=False)> _
    Private m_ValidSetting As Boolean
#End Region

#Region "Public Properties"
    Public Property ValidSetting() As Boolean
        Get
            Return m_ValidSetting
        End Get
        Set(ByVal value As Boolean)
            m_ValidSetting = value
        End Set
    End Property

#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="IsValidSetting.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="IsValidSetting.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
