' Defines the WCF message pair for deleting one claim number field by its Int64 id: the request
' carries the id, and the response carries a Boolean result.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Namespace ClaimsService.DeleteClaimNumberFields
    <MessageContract(WrapperName:="DeleteClaimNumberFields.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="DeleteClaimNumberFields.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimNumberFieldId As Int64
    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' With EmitDefaultValue off, a False result is left out of the message and reads back as
        ''' False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean
    End Class

End Namespace
