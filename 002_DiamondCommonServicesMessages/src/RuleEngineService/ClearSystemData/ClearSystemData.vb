' Declares a WCF message pair whose request and response payloads add no members, so only fields
' from the base classes travel.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace RuleEngineService.ClearSystemData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    ''' <summary>
    ''' WrapperName sets the SOAP body wrapper element, so changing it changes the wire contract
    ''' that clients expect.
    ''' </summary>
    <MessageContract(WrapperName:="ClearSystemData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ClearSystemData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
