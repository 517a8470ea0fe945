' Response message for the expiration-date adjustment, wrapping its ResponseData through the
' generic ResponseBase under the operation's wrapper name.
Imports System.ServiceModel


Namespace TransactionService.AdjustExpDateToMatchOriginalInceptionDate

    <MessageContract(WrapperName:="AdjustExpDateToMatchOriginalInceptionDate.Response")> _
Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
