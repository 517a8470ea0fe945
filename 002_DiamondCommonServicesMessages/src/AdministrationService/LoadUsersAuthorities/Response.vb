Imports System.ServiceModel

Namespace AdministrationService.LoadUsersAuthorities
''' <summary>
''' Response Contract for LoadUsersAuthorities
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadUsersAuthorities.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
