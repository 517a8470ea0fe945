' Defines the messages for saving a department: the request sends a full Department record and the
' response returns a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports diamond.Common.Objects.Administration

Namespace AdministrationService.SaveDepartment

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' The record goes as one nested object; if the caller leaves it unset, it arrives as
        ''' Nothing.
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
        ''' The initializer only restates the default; False is not emitted, so the receiver cannot
        ''' tell it from an absent element.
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

    <MessageContract(WrapperName:="SaveDepartment.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveDepartment.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
