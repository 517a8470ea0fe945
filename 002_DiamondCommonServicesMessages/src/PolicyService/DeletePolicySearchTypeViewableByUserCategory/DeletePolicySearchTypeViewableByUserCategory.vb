' Declares the request and response message contracts for the
' DeletePolicySearchTypeViewableByUserCategory call. The request data carries one SearchType item
' and the response data carries a Boolean result, and each is wrapped by the generic RequestBase
' or ResponseBase message class under the name given in its WrapperName attribute.
Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration.SearchType

Namespace PolicyService.DeletePolicySearchTypeViewableByUserCategory


    <DataContract> _
    Public Class RequestData : Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing item is left out of the message entirely.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Item As Diamond.Common.Objects.Administration.SearchType


    End Class

    <DataContract> _
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written to the wire, so a receiver reads False whether it was sent
        ''' or omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Result As Boolean


    End Class

    <MessageContract(WrapperName:="DeletePolicySearchTypeViewableByUserCategory.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="DeletePolicySearchTypeViewableByUserCategory.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
