' Defines the messages for loading one payroll deduction employer by id, with the found
' PayrollDeductionEmployer returned in the response data. Request and Response wrap both data
' classes in named SOAP message contracts.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PayrollDeductionService.LoadEmployer

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is not written to the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerId As Integer

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployer As PayrollDeductionEmployer

    End Class

    <MessageContract(WrapperName:="LoadEmployer.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployer.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
