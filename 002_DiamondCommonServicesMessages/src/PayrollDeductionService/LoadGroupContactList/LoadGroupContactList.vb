' Defines the messages for listing the contacts of one payroll deduction group, requested by group
' id and returned as a collection. Request and Response wrap the data classes in named SOAP
' message contracts.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadGroupContactList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupId As Integer

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionGroupContact))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionGroupContact) = New InsCollection(Of PayrollDeductionGroupContact)()

    End Class

    <MessageContract(WrapperName:="LoadGroupContactList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGroupContactList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
