' Declares no members of its own beyond a parameterless constructor.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimOfficeListForAdmin
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

    End Class
End Namespace
