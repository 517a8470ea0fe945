' Defines the messages for deleting a department: the request sends a full Department record and
' the response reports success as a Boolean.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteDepartment

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' The whole record travels, not just an id; a Nothing record is simply left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="DepartmentRecord", EmitDefaultValue:=False)>
        Private m_DepartmentRecord As Department

        Public Property DepartmentRecord() As Department
            Get
                Return m_DepartmentRecord
            End Get
            Set(ByVal value As Department)
                m_DepartmentRecord = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Department))>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' The explicit False initializer matches the Boolean default; it applies when an instance
        ''' is built in code, and False is never emitted on the wire.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteDepartment.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteDepartment.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
