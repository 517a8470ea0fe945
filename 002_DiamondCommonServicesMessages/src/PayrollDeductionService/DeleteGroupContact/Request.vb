' Defines the DeleteGroupContact request: RequestData carries one PayrollDeductionGroupContactId,
' sent under the property's own name and omitted when zero, and Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteGroupContact
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionGroupContactId As Integer

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteGroupContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
