' Requests the list of municipal check payees; it adds no fields, so the request base supplies
' everything that is sent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.GetMunicipalCheckPayees

    <DataContract> Public Class RequestData
        Inherits RequestDataBase


        Public Sub New()

            MyBase.New()

        End Sub

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
