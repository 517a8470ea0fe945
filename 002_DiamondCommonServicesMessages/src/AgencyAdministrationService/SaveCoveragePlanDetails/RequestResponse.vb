' Declares the SaveCoveragePlanDetails message classes. They pass this namespace's RequestData and
' ResponseData payload types to the generic request and response bases under fixed wrapper names.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.SaveCoveragePlanDetails
    <MessageContract(WrapperName:="SaveCoveragePlanDetails.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveCoveragePlanDetails.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
