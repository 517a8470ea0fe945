Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.LoadCorvelMedicalBillingPrintLog

    ''' <summary>
    ''' Loads the print log of the medical billing export.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' No members of its own; the reply's content is whatever ResponseDataBase defines.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    ''' <summary>
    ''' WrapperName fixes the body's wrapper element, so renaming the class leaves the contract
    ''' unchanged while editing this string does not.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCorvelMedicalBillingPrintLog.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Reply wrapper matching the request's operation name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCorvelMedicalBillingPrintLog.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
