' Defines the WCF messages for loading employee records. RequestData carries one integer selector,
' and ResponseData returns a collection of Employee objects. Both are wrapped by message contracts
' whose wrapper names use "LoadAllEmployeesRecords".
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadAllEmployees

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The EmployeesID property is backed by m_Employees and travels as "EmployeesID". Because
        ''' EmitDefaultValue is off, a value of 0 is not written. The receiver's field then stays at
        ''' the Integer default of 0, so 0 round-trips unchanged without taking space in the
        ''' message.
        ''' </summary>
        <DataMember(Name:="EmployeesID", EmitDefaultValue:=False)>
        Private m_Employees As Integer = 0
        Public Property EmployeesID() As Integer
            Get
                Return m_Employees
            End Get
            Set(ByVal Value As Integer)
                m_Employees = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Employee))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' A response is received with Nothing here when the sender set the collection to Nothing,
        ''' because the omitted member skips the New initializer on the receiving side.
        ''' </summary>
        <DataMember(Name:="AllEmployeesRecords", EmitDefaultValue:=False)>
        Private m_AllEmployeesRecords As New InsCollection(Of Employee)
        Public Property AllEmployeesRecords() As InsCollection(Of Employee)
            Get
                Return m_AllEmployeesRecords
            End Get

            Set(ByVal value As InsCollection(Of Employee))
                m_AllEmployeesRecords = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAllEmployeesRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAllEmployeesRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
