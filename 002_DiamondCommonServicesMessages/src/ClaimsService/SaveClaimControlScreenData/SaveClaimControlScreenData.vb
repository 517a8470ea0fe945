' Sends a claim control's screen data to be saved, together with a version id, a save attempt
' value and two change flags, and returns a success flag. The ScreenData getter on the request
' creates an empty object on first read so callers can fill it in place. Both data classes are
' wrapped in named request and response message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims
Namespace ClaimsService.SaveClaimControlScreenData
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The serializer reads this field directly, so a request whose ScreenData was never
        ''' touched sends Nothing and omits it. The receiver's getter then supplies an empty object.
        ''' </summary>
        <DataMember(Name:="ScreenData", EmitDefaultValue:=False)>
        Private m_ScreenData As ClaimControl.ClaimControlScreenData
        Public Property ScreenData() As ClaimControl.ClaimControlScreenData
            Get
                If m_ScreenData Is Nothing Then m_ScreenData = New ClaimControl.ClaimControlScreenData
                Return m_ScreenData
            End Get
            Set(ByVal Value As ClaimControl.ClaimControlScreenData)
                m_ScreenData = Value
            End Set
        End Property

        ''' <summary>
        ''' A VersionId of 0 is not written and arrives as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum is written unless it equals the enum's zero value. That value is omitted and
        ''' reads back as zero, because the field keeps its default.
        ''' </summary>
        <DataMember(Name:="Attempt", EmitDefaultValue:=False)>
        Private m_Attempt As SaveAttempt
        Public Property Attempt() As SaveAttempt
            Get
                Return Me.m_Attempt
            End Get
            Set
                Me.m_Attempt = Value
            End Set
        End Property


        ''' <summary>
        ''' Each change flag is sent only when True, so an absent element means False.
        ''' </summary>
        <DataMember(Name:="WaiveLossHistoryChanged", EmitDefaultValue:=False)>
        Private m_WaiveLossHistoryChanged As Boolean
        Public Property WaiveLossHistoryChanged() As Boolean
            Get
                Return Me.m_WaiveLossHistoryChanged
            End Get
            Set
                Me.m_WaiveLossHistoryChanged = Value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as the flag above: written only when True, otherwise read back as False.
        ''' </summary>
        <DataMember(Name:="DeniedStatusChanged", EmitDefaultValue:=False)>
        Private m_DeniedStatusChanged As Boolean
        Public Property DeniedStatusChanged() As Boolean
            Get
                Return Me.m_DeniedStatusChanged
            End Get
            Set
                Me.m_DeniedStatusChanged = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The explicit False matches the Boolean default. A False result is omitted from the
        ''' message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="SaveClaimControlScreenData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimControlScreenData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
