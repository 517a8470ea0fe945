' Defines the messages for listing the payroll deduction employees of one group, requested by
' group id. The response returns them as a collection, and Request and Response wrap the data
' classes in named SOAP message contracts.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadEmployeeList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupId As Integer

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionEmployee))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts as an empty collection, so a service filling the response can add items without a
        ''' null check.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionEmployee) = New InsCollection(Of PayrollDeductionEmployee)()

    End Class

    <MessageContract(WrapperName:="LoadEmployeeList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployeeList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
