' Defines the messages for saving a payroll deduction employer. The request carries the employer
' to save, and the response returns an employer with a Success flag. Request and Response wrap
' both in named SOAP message contracts.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.ServiceModel
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization

Namespace PayrollDeductionService.SaveEmployer

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployer As PayrollDeductionEmployer
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployer As PayrollDeductionEmployer
        ''' <summary>
        ''' EmitDefaultValue False drops a False value from the message, and the receiver sees False
        ''' either way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="SaveEmployer.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveEmployer.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
