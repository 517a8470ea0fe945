' Declares the request and response message contracts for the
' SavePolicySearchTypeViewableByUserCategory call. The request data carries one SearchType item
' and the response data carries a Boolean result, each wrapped by RequestBase or ResponseBase
' under its WrapperName.
Imports System
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration.SearchType

Namespace PolicyService.SavePolicySearchTypeViewableByUserCategory


    <DataContract> _
    Public Class RequestData : Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing item is left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Item As Diamond.Common.Objects.Administration.SearchType


    End Class

    <DataContract> _
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted on the wire, and a receiver reads it back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Result As Boolean


    End Class

    <MessageContract(WrapperName:="SavePolicySearchTypeViewableByUserCategory.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SavePolicySearchTypeViewableByUserCategory.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
