' Defines the DeleteEmployerContact request: RequestData carries one
' PayrollDeductionEmployerContactId, sent under the property's own name and omitted when zero, and
' Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteEmployerContact
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionEmployerContactId As Integer

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteEmployerContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
