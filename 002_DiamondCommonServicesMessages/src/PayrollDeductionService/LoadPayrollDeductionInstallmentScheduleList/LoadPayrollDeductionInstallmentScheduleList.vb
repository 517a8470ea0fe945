' Defines the messages for loading the payroll deduction installment schedules of one policy,
' identified by policy id and renewal version, and returns them as a collection. Request and
' Response wrap the data classes in named SOAP message contracts.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadPayrollDeductionInstallmentScheduleList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When either value is 0 it is left out of the message, and the receiving side reads it
        ''' back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyId As Integer
        <DataMember(EmitDefaultValue:=False)> Public Property RenewalVersion As Integer

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionInstallmentSchedule))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionInstallmentSchedule) = New InsCollection(Of PayrollDeductionInstallmentSchedule)()

    End Class

    <MessageContract(WrapperName:="LoadPayrollDeductionInstallmentScheduleList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadPayrollDeductionInstallmentScheduleList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
