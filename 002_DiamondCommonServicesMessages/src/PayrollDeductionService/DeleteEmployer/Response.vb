' Defines the DeleteEmployer reply: ResponseData carries one Success flag, written under its
' property name only when True, and Response sends it under DeleteEmployer.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteEmployer
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteEmployer.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
