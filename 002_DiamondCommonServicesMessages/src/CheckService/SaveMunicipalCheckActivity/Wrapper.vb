' Wraps the activity save request and response data in message contracts named after the operation
' with a Request or Response suffix.
Imports System.ServiceModel
Namespace CheckService.SaveMunicipalCheckActivity
    <MessageContract(WrapperName:="SaveMunicipalCheckActivity.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()

            MyBase.New()

        End Sub
    End Class
    <MessageContract(WrapperName:="SaveMunicipalCheckActivity.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()

            MyBase.New()

        End Sub
    End Class
End Namespace
