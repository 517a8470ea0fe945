' Sends phone settings with a trusted security token and a security code, and returns phone
' settings with a Boolean result. It has the same shape as the authenticator app verification
' contract, with PhoneInfo in place of AuthenticatorAppInfo.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Security

Namespace SecurityService.VerifyPhoneConfiguration

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Members left Nothing are omitted from the message and arrive as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PhoneInfo As UsersMFASettingsPhoneInfo

        <DataMember(EmitDefaultValue:=False)>
        Public Property TrustedSecurityToken As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property SecurityCode As String
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        <DataMember(EmitDefaultValue:=False)>
        Public Property PhoneInfo As UsersMFASettingsPhoneInfo

        ''' <summary>
        ''' False is not emitted, so a False result and an absent one both read as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean
#End Region
    End Class

    <MessageContract(WrapperName:="VerifyPhoneConfiguration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VerifyPhoneConfiguration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
