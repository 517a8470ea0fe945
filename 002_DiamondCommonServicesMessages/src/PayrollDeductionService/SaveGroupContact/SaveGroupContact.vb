' Request and reply messages for saving one payroll deduction group contact: the request carries
' the contact, and the reply returns a success flag plus a contact, each message wrapped under its
' operation name by the shared generic bases.
Imports Diamond.Common.Objects.PayrollDeduction

Namespace PayrollDeductionService.SaveGroupContact
    <System.ServiceModel.MessageContract(WrapperName:="SaveGroupContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupContact() As PayrollDeductionGroupContact
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveGroupContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property Success() As Boolean
        ''' <summary>
        ''' Left as Nothing, the contact is left out of the reply entirely rather than sent as an
        ''' empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property PayrollDeductionGroupContact() As PayrollDeductionGroupContact
    End Class
End Namespace
