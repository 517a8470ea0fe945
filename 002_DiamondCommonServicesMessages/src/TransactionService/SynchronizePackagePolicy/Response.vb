' Response message for synchronizing a package policy, wrapping its ResponseData through
' ResponseBase.
Imports System.ServiceModel


Namespace TransactionService.SynchronizePackagePolicy

    <MessageContract(WrapperName:="SynchronizePackagePolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
