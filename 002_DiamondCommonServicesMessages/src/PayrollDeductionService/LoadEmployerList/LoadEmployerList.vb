' Defines the messages for listing payroll deduction employers by group id, with the employers
' returned as a collection in the response. Request and Response wrap the data classes in named
' SOAP message contracts.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadEmployerList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupId As Integer

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionEmployer))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionEmployer) = New InsCollection(Of PayrollDeductionEmployer)()

    End Class

    <MessageContract(WrapperName:="LoadEmployerList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployerList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
