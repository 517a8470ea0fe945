' Defines the messages that look up one setting value for a specific policy, identified by policy
' id, image number and version id, plus the setting id. The caller fills RequestData, sends it
' inside Request, and reads SettingValue from the ResponseData inside Response. Every member omits
' its default: a zero key is not sent and is read back as 0, and a blank or Nothing value is not
' sent. The response hooks turn a missing or blank value into String.Empty once serialization
' finishes or deserialization completes.
Namespace DetailSettingService.GetSettingValueByPolicyIDImageAndVersion
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' None of the four Integer keys is sent when it is 0. For example, PolicyImageNum = 0 and
    ''' VersionId = 5 put only VersionId on the wire, and the service reads PolicyImageNum as 0.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer
    <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Private m_PolicyImageNum As Integer
    <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer
    <Runtime.Serialization.DataMember(Name:="PolicyDetailSettingId", EmitDefaultValue:=False)> _
    Private m_PolicyDetailSettingId As Integer
#End Region

#Region "Public Properties"
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            m_PolicyId = value
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal value As Integer)
            m_VersionId = value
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

    <Runtime.Serialization.DataMember(Name:="SettingValue", EmitDefaultValue:=False)> _
    Private m_SettingValue As String


#End Region

#Region "Public Properties"
    Public Property SettingValue() As String
        Get
            Return m_SettingValue
        End Get
        Set(ByVal value As String)
            m_SettingValue = value
        End Set
    End Property

#End Region

#Region "Serialization Methods"
    ''' <summary>
    ''' Before writing, a blank value such as "" or " " is set to Nothing so that EmitDefaultValue
    ''' False leaves the element out.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If String.IsNullOrWhiteSpace(m_SettingValue) Then
            m_SettingValue = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Once writing is done, a Nothing value is restored as String.Empty so the sending object does
    ''' not keep Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If m_SettingValue Is Nothing Then m_SettingValue = String.Empty

    End Sub

    ''' <summary>
    ''' After reading, String.Empty stands in for an element that was absent, so SettingValue is
    ''' never Nothing right after deserialization.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        If m_SettingValue Is Nothing Then m_SettingValue = String.Empty

    End Sub
#End Region

End Class


''' <summary>
''' The wrapper element names for this operation are set here and on Response; both ends must use
''' the same names.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="GetSettingValueByPolicyIDImageAndVersion.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettingValueByPolicyIDImageAndVersion.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
