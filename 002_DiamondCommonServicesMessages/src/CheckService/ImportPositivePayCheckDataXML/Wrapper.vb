' Wraps the positive-pay import request and response data in message contracts named after the
' operation with a Request or Response suffix.
Imports System.ServiceModel
Namespace CheckService.ImportPositivePayCheckDataXML

    <MessageContract(WrapperName:="ImportPositivePayCheckDataXML.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()

            MyBase.New()

        End Sub
    End Class

    <MessageContract(WrapperName:="ImportPositivePayCheckDataXML.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()

            MyBase.New()

        End Sub
    End Class

End Namespace
