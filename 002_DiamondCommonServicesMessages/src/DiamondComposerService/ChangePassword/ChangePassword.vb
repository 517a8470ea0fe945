' Defines the message pair for changing a password. The request carries the ComposerUser object
' together with the previous password as a separate string, and the response reports Success; both
' are wrapped by the generic bases under the ChangePassword wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.ChangePassword

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> _
        Public Property [User] As Composer.Objects.ComposerUser

        ''' <summary>
        ''' A Nothing previous password is left out of the message instead of being sent as an empty
        ''' element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property [PreviousPassword] As String
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> _
        Public Property [Success] As Boolean
    End Class

    <MessageContract(WrapperName:="ChangePassword.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ChangePassword.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
