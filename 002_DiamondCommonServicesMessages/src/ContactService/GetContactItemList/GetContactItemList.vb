' Defines the request and response pair for listing contacts by RouteId. The response returns a
' collection of Contact objects from the portal contacts namespace.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.GetContactItemList
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A RouteId of 0 is omitted from the message and reads back as 0, so the receiver sees no
        ''' difference between an unset RouteId and a zero one.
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

    <DataContract(), KnownType(GetType(ContactItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ContactItemList", EmitDefaultValue:=False)>
        Private m_ItemList As Objects.InsCollection(Of Objects.Portal.Contacts.Contact)

        Public Property ContactItemList As Objects.InsCollection(Of Objects.Portal.Contacts.Contact)
            Get
                ' When the field is Nothing, the getter fills in an empty collection, including
                ' after a reply in which the list was omitted, so ContactItemList never returns
                ' Nothing.
                If m_ItemList Is Nothing Then m_ItemList = New Objects.InsCollection(Of Objects.Portal.Contacts.Contact)
                Return m_ItemList
            End Get
            Set(value As Objects.InsCollection(Of Objects.Portal.Contacts.Contact))
                m_ItemList = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetContactItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetContactItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
