' Defines the DeleteGroup request: RequestData carries one PayrollDeductionGroupId, sent under the
' property's own name and omitted when zero, and Request wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PayrollDeductionService.DeleteGroup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property PayrollDeductionGroupId As Integer

#End Region

    End Class

    <MessageContract(WrapperName:="DeleteGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
