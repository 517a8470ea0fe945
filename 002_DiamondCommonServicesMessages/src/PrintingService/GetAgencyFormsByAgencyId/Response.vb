' Returns a Success flag and the agency's forms as an InsCollection of AgencyForm. Response wraps
' them as GetAgencyFormsByAgencyId.Response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.GetAgencyFormsByAgencyId

Public Class ResponseData
    Inherits ResponseDataBase

    Public Property Success As Boolean
    Public Property AgencyForms As InsCollection(Of AgencyForm)

End Class

<MessageContract(WrapperName:="GetAgencyFormsByAgencyId.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
