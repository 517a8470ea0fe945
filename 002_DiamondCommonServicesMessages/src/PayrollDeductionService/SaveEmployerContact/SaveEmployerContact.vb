' Defines the message data for saving a payroll deduction employer contact. The request holds the
' contact to save, the response holds a contact plus a Success flag, and the request is wrapped in
' a named SOAP message contract.
Imports Diamond.Common.Objects.PayrollDeduction
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.SaveEmployerContact

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerContact As PayrollDeductionEmployerContact

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerContact As PayrollDeductionEmployerContact
        <DataMember(EmitDefaultValue:=False)> Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="SaveEmployerContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
