' Declares the response message for deleting a company-settings link, wrapping ResponseData under
' the DeleteCompanySettingsCompanyLink.Response element.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteCompanySettingsCompanyLink
    <MessageContract(WrapperName:="DeleteCompanySettingsCompanyLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
