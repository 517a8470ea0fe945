' Request message for synchronizing a package policy, wrapping its RequestData through
' RequestBase.
Imports System.ServiceModel


Namespace TransactionService.SynchronizePackagePolicy

    <MessageContract(WrapperName:="SynchronizePackagePolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
