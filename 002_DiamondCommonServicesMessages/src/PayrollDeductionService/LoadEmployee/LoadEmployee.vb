' Defines the wire messages for loading one payroll deduction employee by id. RequestData carries
' the id and ResponseData carries the loaded PayrollDeductionEmployee. Request and Response wrap
' these data classes in named SOAP message contracts through their generic bases.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PayrollDeductionService.LoadEmployee

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the serialized request.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployeeId As Integer

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployee As PayrollDeductionEmployee

    End Class

    <MessageContract(WrapperName:="LoadEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
