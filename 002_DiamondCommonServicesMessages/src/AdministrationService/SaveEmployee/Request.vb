' Defines the request for saving an employee: RequestData carries one Employee record, which is
' created on first read, and Request wraps it as SaveEmployee.Request.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveEmployee

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="EmployeeRecord", EmitDefaultValue:=False)>
        Private m_EmployeeRecord As Employee

        Public Property EmployeeRecord() As Employee
            Get
                ' Reading the property never yields Nothing. However, a read on an unset instance
                ' stores an empty Employee, which is then serialized instead of omitted.
                If Me.m_EmployeeRecord Is Nothing Then
                    Me.m_EmployeeRecord = New Employee
                End If
                Return Me.m_EmployeeRecord
            End Get
            Set(ByVal value As Employee)
                Me.m_EmployeeRecord = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveEmployee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
