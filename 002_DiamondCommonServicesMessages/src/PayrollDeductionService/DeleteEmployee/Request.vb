' Defines the DeleteEmployee request: RequestData carries one PayrollDeductionEmployeeId, sent
' under the property's own name and omitted when zero, and Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteEmployee
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionEmployeeId As Integer

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
