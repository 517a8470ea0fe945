' Defines the messages for a settings lookup that returns a single value as a string. RequestData
' holds the same four lookup keys as the description lookup, and ResponseData holds the value.
' Request and Response wrap them as the operation's message pair. Because default values are
' omitted, only non-zero ids, a True renewal flag and a non-Nothing date travel on the wire. The
' response normalizes blank values to Nothing before sending and back to String.Empty afterward,
' so callers never see Nothing for SettingValue once it has been serialized or deserialized.
Imports Diamond.Common.Objects

Namespace DetailSettingService.GetSettingValue
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Private m_CompanyStateLobId As Integer
    ''' <summary>
    ''' False is the default, so a non-renewal request sends no IsRenewal element and the service
    ''' reads False.
    ''' </summary>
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
    ''' Before writing, any Nothing, empty or whitespace-only value becomes Nothing, so the
    ''' SettingValue element is omitted instead of carrying blanks.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If String.IsNullOrWhiteSpace(m_SettingValue) Then
            m_SettingValue = Nothing
        End If

    End Sub

    ''' <summary>
    ''' After writing, Nothing is changed back to String.Empty on the sending object. A value of " "
    ''' is therefore left as "" on the sender.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If m_SettingValue Is Nothing Then m_SettingValue = String.Empty

    End Sub

    ''' <summary>
    ''' After reading, a value left Nothing by an absent element becomes String.Empty. For example,
    ''' a server that set "   " produces "" on the client.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        If m_SettingValue Is Nothing Then m_SettingValue = String.Empty

    End Sub
#End Region

End Class


''' <summary>
''' The wrapper names here and on Response are the operation's message element names, so changing
''' them breaks the contract with existing callers.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="GetSettingValue.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettingValue.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
