' Sends a user id with a settings object to save and returns a single Boolean result.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Security

Namespace SecurityService.SaveUserMultiFactorAuthenticationSettings

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer

        ''' <summary>
        ''' A Nothing Settings is omitted from the message and arrives as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Settings As UsersMFASettings
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Because False is the default and is not emitted, a False result and a missing result
        ''' look the same to the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean
#End Region
    End Class

    <MessageContract(WrapperName:="SaveUserMultiFactorAuthenticationSettings.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveUserMultiFactorAuthenticationSettings.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
