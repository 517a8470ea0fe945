' Returns a Success flag and an AgencyGroup, and Response wraps them under the name
' AttachAgencyForms.Response.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.AttachAgencyForms

Public Class ResponseData
    Inherits ResponseDataBase

    Public Property Success As Boolean
    Public Property AgencyGroupObject As AgencyGroup

End Class

<MessageContract(WrapperName:="AttachAgencyForms.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
