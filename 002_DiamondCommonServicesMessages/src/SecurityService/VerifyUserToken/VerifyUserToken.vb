' Sends a token hash and a user id and returns the outcome as one Boolean.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.VerifyUserToken

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' A Nothing TokenHash or a UserId of 0 is omitted and reads back as Nothing or 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property TokenHash As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property UserId As Integer

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        ''' <summary>
        ''' False is the default and is never written, so the receiver gets False both when it was
        ''' set and when it was missing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean

#End Region

    End Class

    <MessageContract(WrapperName:="VerifyUserToken.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="VerifyUserToken.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
