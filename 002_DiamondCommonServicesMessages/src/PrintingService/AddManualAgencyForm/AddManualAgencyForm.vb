' Pairs a request wrapper and a response wrapper, each named by MessageContract, with the
' RequestData and ResponseData payloads of the add-manual-agency-form operation. Both constructors
' are empty.
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PrintingService.AddManualAgencyForm

    <MessageContract(WrapperName:="AddManualAgencyForm.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="AddManualAgencyForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
