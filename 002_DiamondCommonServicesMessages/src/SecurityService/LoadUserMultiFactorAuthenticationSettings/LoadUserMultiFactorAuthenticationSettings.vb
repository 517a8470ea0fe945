' Requests a user's multi-factor authentication settings, with two flags saying whether
' authenticator app and phone details are wanted, and returns settings, app info and phone info
' objects. Every member is an auto-property with EmitDefaultValue:=False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Security

Namespace SecurityService.LoadUserMultiFactorAuthenticationSettings

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Flags left False and a UserId of 0 are not sent and read back as their defaults.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ReturnAuthenticatorAppInfo As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property ReturnPhoneInfo As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Members left Nothing are omitted, so a reader must allow for any of these three to be
        ''' Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AuthenticatorAppInfo As UsersMFASettingsAppInfo

        <DataMember(EmitDefaultValue:=False)>
        Public Property PhoneInfo As UsersMFASettingsPhoneInfo

        <DataMember(EmitDefaultValue:=False)>
        Public Property Settings As UsersMFASettings
#End Region
    End Class

    <MessageContract(WrapperName:="LoadUserMultiFactorAuthenticationSettings.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadUserMultiFactorAuthenticationSettings.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
