' Wraps ResponseData in the RemoveAuthorityFromAllUsersInUserType.Response message contract.
Namespace AdministrationService.RemoveAuthorityFromAllUsersInUserType

    <System.ServiceModel.MessageContractAttribute(WrapperName:="RemoveAuthorityFromAllUsersInUserType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
