' Declares the WCF contract for maintaining payroll deduction records. Employees, employers,
' employer contacts, groups and group contacts each get delete, load, list and save operations,
' and one more operation lists installment schedules. Unlike the merchandise or notes contracts,
' every operation here is synchronous only, with no Begin/End pair, so callers block until the
' Response returns. Each call takes one Request message and returns one Response, and the contract
' inherits IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.PayrollDeductionService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' The attributes are fully qualified here even though System.ServiceModel is imported; the
    ''' short and qualified forms name the same ServiceContract and DataContractFormat types.
    ''' </summary>
    <System.ServiceModel.ServiceContract()> <System.ServiceModel.DataContractFormat()>
    Public Interface IPayrollDeductionService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' To add an asynchronous form, add a Begin method marked AsyncPattern and a matching End
        ''' method that use the same Request and Response types as the synchronous method.
        ''' </summary>
        <OperationContract()>
        Function DeleteEmployee(ByVal request As DeleteEmployee.Request) As DeleteEmployee.Response

        <OperationContract()>
        Function DeleteEmployer(ByVal request As DeleteEmployer.Request) As DeleteEmployer.Response

        <OperationContract()>
        Function DeleteEmployerContact(ByVal request As DeleteEmployerContact.Request) As DeleteEmployerContact.Response

        <OperationContract()>
        Function DeleteGroup(ByVal request As DeleteGroup.Request) As DeleteGroup.Response

        <OperationContract()>
        Function DeleteGroupContact(ByVal request As DeleteGroupContact.Request) As DeleteGroupContact.Response

        <OperationContract()>
        Function LoadEmployee(ByVal request As LoadEmployee.Request) As LoadEmployee.Response

        <OperationContract()>
        Function LoadEmployeeList(ByVal request As LoadEmployeeList.Request) As LoadEmployeeList.Response

        <OperationContract()>
        Function LoadEmployer(ByVal request As LoadEmployer.Request) As LoadEmployer.Response

        <OperationContract()>
        Function LoadEmployerContact(ByVal request As LoadEmployerContact.Request) As LoadEmployerContact.Response

        <OperationContract()>
        Function LoadEmployerContactList(ByVal request As LoadEmployerContactList.Request) As LoadEmployerContactList.Response

        <OperationContract()>
        Function LoadEmployerList(ByVal request As LoadEmployerList.Request) As LoadEmployerList.Response

        <OperationContract()>
        Function LoadGroup(ByVal request As LoadGroup.Request) As LoadGroup.Response

        <OperationContract()>
        Function LoadGroupContact(ByVal request As LoadGroupContact.Request) As LoadGroupContact.Response

        <OperationContract()>
        Function LoadGroupList(ByVal request As LoadGroupList.Request) As LoadGroupList.Response

        <OperationContract()>
        Function LoadGroupContactList(ByVal request As LoadGroupContactList.Request) As LoadGroupContactList.Response

        <OperationContract()>
        Function SaveEmployee(ByVal request As SaveEmployee.Request) As SaveEmployee.Response

        <OperationContract()>
        Function SaveEmployer(ByVal request As SaveEmployer.Request) As SaveEmployer.Response

        <OperationContract()>
        Function SaveEmployerContact(ByVal request As SaveEmployerContact.Request) As SaveEmployerContact.Response

        <OperationContract()>
        Function SaveGroup(ByVal request As SaveGroup.Request) As SaveGroup.Response

        <OperationContract()>
        Function SaveGroupContact(ByVal request As SaveGroupContact.Request) As SaveGroupContact.Response

        ''' <summary>
        ''' This is the only operation not tied to one of the five record types, and, like the rest
        ''' of this contract, it is synchronous.
        ''' </summary>
        <OperationContract()>
        Function LoadPayrollDeductionInstallmentScheduleList(ByVal request As LoadPayrollDeductionInstallmentScheduleList.Request) As LoadPayrollDeductionInstallmentScheduleList.Response

    End Interface

End Namespace
