' Defines the messages for loading one payroll deduction employer contact. The request names the
' contact by id, and the response carries the loaded PayrollDeductionEmployerContact, which is
' left out of the message when it is Nothing.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadEmployerContact
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerContactId As Integer

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerContact As PayrollDeductionEmployerContact

    End Class

    ''' <summary>
    ''' The wrapper name sets the element that wraps this message in the SOAP body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEmployerContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployerContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
