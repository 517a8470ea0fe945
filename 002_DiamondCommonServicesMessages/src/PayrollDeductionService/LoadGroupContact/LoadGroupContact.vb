' Defines the messages for loading one payroll deduction group contact by id, with the contact
' returned in the response data. Request and Response place both data classes in named SOAP
' message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadGroupContact
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupContactId As Integer

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupContact As PayrollDeductionGroupContact

    End Class

    <MessageContract(WrapperName:="LoadGroupContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGroupContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
