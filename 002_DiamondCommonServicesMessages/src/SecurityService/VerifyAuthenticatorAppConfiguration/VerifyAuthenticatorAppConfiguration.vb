' Sends a trusted security token and a security code and returns a Boolean result together with
' authenticator app info.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Security

Namespace SecurityService.VerifyAuthenticatorAppConfiguration

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Either string left Nothing is omitted and arrives as Nothing.
        ''' </summary>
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
        ''' <summary>
        ''' A Nothing AuthenticatorAppInfo and a False Result are both left off the message, so the
        ''' receiver cannot tell them from values that were never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AuthenticatorAppInfo As UsersMFASettingsAppInfo

        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean
#End Region
    End Class

    <MessageContract(WrapperName:="VerifyAuthenticatorAppConfiguration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VerifyAuthenticatorAppConfiguration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
