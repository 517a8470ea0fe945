' Request and reply messages for saving a payroll deduction group, each wrapping its data class
' under a named message wrapper through the shared generic bases; the request carries the group
' and the reply carries a success flag plus a group.
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.SaveGroup
    <System.ServiceModel.MessageContract(WrapperName:="SaveGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroup() As PayrollDeductionGroup
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' With EmitDefaultValue False, a False result is not written, and the reader still gets
        ''' False because that is the Boolean default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property Success() As Boolean
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroup() As PayrollDeductionGroup
    End Class
End Namespace
