' Request message whose wrapper element is named for the expiration-date adjustment, carrying its
' RequestData through the generic RequestBase.
Imports System.ServiceModel


Namespace TransactionService.AdjustExpDateToMatchOriginalInceptionDate

    <MessageContract(WrapperName:="AdjustExpDateToMatchOriginalInceptionDate.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
