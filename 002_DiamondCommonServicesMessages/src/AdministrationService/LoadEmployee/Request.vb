' Defines the request for loading one employee, identified by the integer sent as EmployeesID and
' wrapped as LoadEmployee.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadEmployee

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The attribute fixes the wire name EmployeesID, which differs from the field name. A
        ''' value of 0 is not emitted.
        ''' </summary>
        <DataMember(Name:="EmployeesID", EmitDefaultValue:=False)>
        Private m_Employees As Integer = 0

        Public Property EmployeesID() As Integer
            Get
                Return Me.m_Employees
            End Get
            Set(ByVal value As Integer)
                Me.m_Employees = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
