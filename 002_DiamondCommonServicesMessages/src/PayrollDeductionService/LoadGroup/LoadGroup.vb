' Defines the messages for loading one payroll deduction group by id, with the group returned in
' the response data. Request and Response place the data classes in named SOAP message contracts.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PayrollDeductionService.LoadGroup

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupId As Integer

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is not serialized, so a group left unset reaches the caller as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroup As PayrollDeductionGroup

    End Class

    <MessageContract(WrapperName:="LoadGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
