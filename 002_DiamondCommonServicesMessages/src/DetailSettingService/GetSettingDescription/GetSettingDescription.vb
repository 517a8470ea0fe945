' Defines the messages for a settings lookup that returns one description string. A caller fills
' RequestData with a company-state-LOB id, a renewal flag, a date and a setting id, and wraps it
' in Request. The reply comes back as Response carrying ResponseData. Every data member sets
' EmitDefaultValue to False, so a zero id, a False flag or a Nothing reference is left out of the
' message, and the reader gets the type's default back. ResponseData's serialization hooks make
' sure its string is never Nothing just after it is written or read.
Imports Diamond.Common.Objects

Namespace DetailSettingService.GetSettingDescription
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    ''' <summary>
    ''' An id of 0 is not written at all, so the receiver cannot tell an explicit 0 from an absent
    ''' id; both read as 0.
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

    <Runtime.Serialization.DataMember(Name:="SettingDescription", EmitDefaultValue:=False)> _
    Private m_SettingDescription As String


#End Region

#Region "Public Properties"
    Public Property SettingDescription() As String
        Get
            Return m_SettingDescription
        End Get
        Set(ByVal value As String)
            m_SettingDescription = value
        End Set
    End Property

#End Region

#Region "Serialization Methods"
    ''' <summary>
    ''' Runs just before writing. A Nothing, empty or whitespace-only description is turned into
    ''' Nothing so that the omitted-default rule drops the element; "  " is therefore never sent.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If String.IsNullOrWhiteSpace(m_SettingDescription) Then
            m_SettingDescription = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Runs right after writing and replaces Nothing with String.Empty for code still holding this
    ''' object. A value that was "  " stays String.Empty here instead of its original spaces.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If m_SettingDescription Is Nothing Then m_SettingDescription = String.Empty

    End Sub

    ''' <summary>
    ''' A missing element leaves the field Nothing after reading, so it is set to String.Empty; the
    ''' receiver sees "" both when nothing was sent and when only whitespace was.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        If m_SettingDescription Is Nothing Then m_SettingDescription = String.Empty

    End Sub
#End Region

End Class


''' <summary>
''' WrapperName fixes the body wrapper element name, so client and service must agree on
''' "GetSettingDescription.Request".
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="GetSettingDescription.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetSettingDescription.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)


End Class
End Namespace
