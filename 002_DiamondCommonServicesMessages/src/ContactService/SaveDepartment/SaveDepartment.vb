' Defines the request and response pair for saving a department. The request carries the full
' department object, and the response adds no fields of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.SaveDepartment
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No EmitDefaultValue setting is given, so a Nothing Department is still written to the
        ''' message as a nil element.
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

    <MessageContract(WrapperName:="SaveDepartment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveDepartment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
