' Message pair for one call that sends a user id and a Reset flag and gets back an account name,
' an image as a data URI and a temporary key, all as strings.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.InitializeAuthenticatorAppConfiguration

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' A False Reset and a zero UserId are not emitted, so the receiver reads them as False and
        ''' 0 just as if they had been sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Reset As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' Any of these strings left Nothing is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AccountName As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property ImageAsDataUri As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property TemporaryKey As String
#End Region
    End Class

    <MessageContract(WrapperName:="InitializeAuthenticatorAppConfiguration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="InitializeAuthenticatorAppConfiguration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
