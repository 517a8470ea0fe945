' Defines the DeleteGroupContact reply: ResponseData carries one Success flag, written under its
' property name only when True, and Response sends it under DeleteGroupContact.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteGroupContact
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteGroupContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
