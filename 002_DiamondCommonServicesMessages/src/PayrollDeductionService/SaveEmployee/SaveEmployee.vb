' Defines the messages for saving a payroll deduction employee. The request carries the employee
' to save, and the response returns an employee along with a Success flag. Request and Response
' wrap these in named SOAP message contracts.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.ServiceModel
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization

Namespace PayrollDeductionService.SaveEmployee

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployee As PayrollDeductionEmployee
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployee As PayrollDeductionEmployee
        ''' <summary>
        ''' False is the default, so a False result sends no Success element and the receiver still
        ''' reads False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="SaveEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveEmployee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
