' Defines the message pair that checks one user, identified by ComposerUsersId, and answers with a
' single IsRalrolorUser flag. Both payloads are wrapped by the generic request and response bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.IsRalrolorUser

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property ComposerUsersId As Integer
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When the flag is False it is left out, so a response that lacks this member reads as
        ''' False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property IsRalrolorUser As Boolean
    End Class

    <MessageContract(WrapperName:="IsRalrolorUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="IsRalrolorUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
