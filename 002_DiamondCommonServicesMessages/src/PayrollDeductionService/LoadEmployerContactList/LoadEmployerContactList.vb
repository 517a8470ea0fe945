' Defines the messages for listing the contacts of one payroll deduction employer, requested by
' employer id and returned as a collection in the response data. Request and Response wrap these
' in named SOAP message contracts.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadEmployerContactList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionEmployerId As Integer

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionGroupContact))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The collection is created up front, so the serializer writes it even when it is empty;
        ''' only a Nothing value would be left out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionEmployerContact) = New InsCollection(Of PayrollDeductionEmployerContact)()

    End Class

    <MessageContract(WrapperName:="LoadEmployerContactList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEmployerContactList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
