' Defines the request and response pair for listing contact departments. The request carries a
' RouteId, and the response returns a collection of ContactDepartment objects from the portal
' contacts namespace.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.GetContactDeptItemList
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A RouteId of 0 is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="RouteId", EmitDefaultValue:=False)>
        Private m_RouteId As Integer

        Public Property RouteId As Integer
            Get
                Return m_RouteId
            End Get
            Set(value As Integer)
                m_RouteId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(ContactDeptItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ContactDeptItemList", EmitDefaultValue:=False)>
        Private m_ItemList As Objects.InsCollection(Of Objects.Portal.Contacts.ContactDepartment)

        Public Property ContactDeptItemList As Objects.InsCollection(Of Objects.Portal.Contacts.ContactDepartment)
            Get
                ' Lazy creation means the getter never returns Nothing. After deserializing a
                ' reply whose list was omitted, the field is Nothing and the first get creates a
                ' new empty collection. Assigning Nothing through the setter has the same result
                ' on the next get.
                If m_ItemList Is Nothing Then m_ItemList = New Objects.InsCollection(Of Objects.Portal.Contacts.ContactDepartment)
                Return m_ItemList
            End Get
            Set(value As Objects.InsCollection(Of Objects.Portal.Contacts.ContactDepartment))
                m_ItemList = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetContactDeptItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetContactDeptItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
