' Reports with Success whether the agency print output was created. Response wraps it under the
' name CreateAgencyPrintOutput.Response.
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.CreateAgencyPrintOutput

Public Class ResponseData
    Inherits ResponseDataBase

    Public Property Success As Boolean

End Class

<MessageContract(WrapperName:="CreateAgencyPrintOutput.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
