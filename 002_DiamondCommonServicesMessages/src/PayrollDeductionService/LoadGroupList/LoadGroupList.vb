' Defines the messages for listing payroll deduction groups. The request adds no fields of its own
' beyond RequestDataBase, and the response returns the groups as a collection.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.LoadGroupList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract>
    <KnownType(GetType(PayrollDeductionGroup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Created empty so a service can add groups directly; an empty list is still written
        ''' because it is not Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Items As InsCollection(Of PayrollDeductionGroup) = New InsCollection(Of PayrollDeductionGroup)()

    End Class

    <MessageContract(WrapperName:="LoadGroupList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadGroupList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
