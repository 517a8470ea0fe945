' Defines the request for deleting one employee: RequestData holds the employee key, and Request
' wraps it through RequestBase under the wrapper name DeleteEmployee.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteEmployee

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Zero is never written to the wire, so a receiver cannot tell an id of 0 from one that
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="EmployeeId", EmitDefaultValue:=False)>
        Private m_EmployeeId As Integer

        Public Property EmployeeId() As Integer
            Get
                Return Me.m_EmployeeId
            End Get
            Set(ByVal value As Integer)
                Me.m_EmployeeId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
