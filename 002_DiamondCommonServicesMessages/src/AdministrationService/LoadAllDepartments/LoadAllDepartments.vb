' Defines messages that carry an optional branch id and department id and return a collection of
' Department records, wrapped as named request and response messages.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAllDepartments

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The explicit = 0 only restates the Integer default. Since 0 is also the value omitted on
        ''' the wire, an unset BranchID and a BranchID of 0 look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="BranchID", EmitDefaultValue:=False)>
        Private m_BranchID As Integer = 0

        Public Property BranchID() As Integer
            Get
                Return m_BranchID
            End Get
            Set(ByVal value As Integer)
                m_BranchID = value
            End Set
        End Property

        <DataMember(Name:="DepartmentID", EmitDefaultValue:=False)>
        Private m_DepartmentID As Integer = 0

        Public Property DepartmentID() As Integer
            Get
                Return m_DepartmentID
            End Get
            Set(ByVal value As Integer)
                m_DepartmentID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Registers Department as a known type for the items in AllDepartmentsRecords.
    ''' </summary>
    <DataContract(), KnownType(GetType(Department))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives a new object an empty collection. When DataContractSerializer
        ''' builds an instance it skips field initializers, so a received response with no
        ''' AllDepartmentsRecords element has Nothing here rather than an empty collection.
        ''' </summary>
        <DataMember(Name:="AllDepartmentsRecords", EmitDefaultValue:=False)>
        Private m_AllDepartmentsRecords As InsCollection(Of Department) = New InsCollection(Of Department)()

        Public Property AllDepartmentsRecords As InsCollection(Of Department)
            Get
                Return m_AllDepartmentsRecords
            End Get
            Set(ByVal value As InsCollection(Of Department))
                m_AllDepartmentsRecords = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="LoadAllDepartments.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllDepartments.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
