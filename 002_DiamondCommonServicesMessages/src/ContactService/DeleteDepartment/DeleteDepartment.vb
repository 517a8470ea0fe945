' Defines the request and response pair for deleting a department. The request passes the whole
' department object rather than just an id, and the response has no fields of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.DeleteDepartment
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Written even when Nothing, since EmitDefaultValue is left at its default of True.
        ''' </summary>
        <DataMember(Name:="Department")>
        Private m_Department As Objects.Portal.Contacts.ContactDepartment
        
        Public Property Department As Objects.Portal.Contacts.ContactDepartment
            Get
                Return m_Department
            End Get
            Set(value As Objects.Portal.Contacts.ContactDepartment)
                m_Department = value
            End Set
        End Property

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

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
