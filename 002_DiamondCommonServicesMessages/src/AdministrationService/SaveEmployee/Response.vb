' Defines the reply to an employee save: ResponseData returns a success flag and an employee id,
' and Response wraps it as SaveEmployee.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveEmployee

    <DataContract()>
    <KnownType(GetType(Employee))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Both fields are omitted at their defaults, so a reply with Success False and EmployeeId
        ''' 0 carries neither element. The receiver then reads False and 0.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        <DataMember(Name:="EmployeeId", EmitDefaultValue:=False)>
        Private m_EmployeeId As Integer = 0

#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property EmployeeId() As Integer
            Get
                Return m_EmployeeId
            End Get
            Set(ByVal value As Integer)
                m_EmployeeId = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveEmployee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
