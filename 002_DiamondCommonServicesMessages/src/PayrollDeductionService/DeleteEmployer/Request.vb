' Defines the DeleteEmployer request: RequestData carries one PayrollDeductionEmployerId, sent
' under the property's own name and omitted when zero, and Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteEmployer
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionEmployerId As Integer

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteEmployer.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
