' Defines the request for the catastrophe list. RequestData adds no members of its own, and
' Request wraps it through RequestBase under the wrapper name LoadCatastropheList.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastropheList

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
