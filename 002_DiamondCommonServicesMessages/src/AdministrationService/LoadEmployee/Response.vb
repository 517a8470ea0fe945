' Defines the reply holding one Employee record under the wire name EmployeeRecord, wrapped as
' LoadEmployee.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadEmployee

    <DataContract()>
    <KnownType(GetType(Employee))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="EmployeeRecord", EmitDefaultValue:=False)>
        Private m_EmployeeRecord As New Employee

        Public Property EmployeeRecord() As Employee
            Get
                Return Me.m_EmployeeRecord
            End Get
            Set(ByVal value As Employee)
                Me.m_EmployeeRecord = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadEmployee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
