' Reports through Success whether adding the manual agency form worked.
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.AddManualAgencyForm

Public Class ResponseData
    Inherits ResponseDataBase

    Public Property Success As Boolean
End Class

End Namespace
