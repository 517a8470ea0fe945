' Declares the response message for loading a user's companies, carrying ResponseData under the
' wrapper element LoadUserCompanies.Response.
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.ServiceModel

Namespace AdministrationService.LoadUserCompanies

  <MessageContract(WrapperName:="LoadUserCompanies.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
