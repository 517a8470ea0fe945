' Defines the request for catastrophe years. RequestData has no members of its own, and Request
' wraps it through RequestBase under LoadCatastropheYears.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastropheYears

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheYears.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
