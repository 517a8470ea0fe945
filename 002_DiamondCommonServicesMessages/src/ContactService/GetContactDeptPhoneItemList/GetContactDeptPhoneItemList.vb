' Defines the request and response pair for the phones of one department. The request names the
' department by ContactDepartmentId, and the response returns a collection of
' ContactDeptPhoneItem. Each ContactDeptPhoneItem in the list runs its own serialization
' callbacks, so its blank strings are omitted from the message and come back as empty strings.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.GetContactDeptPhoneItemList
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue:=False, a department id of 0 is not sent.
        ''' </summary>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False)>
        Private m_ContactDepartmentId As Integer

        Public Property ContactDepartmentId As Integer
            Get
                Return m_ContactDepartmentId
            End Get
            Set(value As Integer)
                m_ContactDepartmentId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(ContactDeptPhoneItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ContactDeptPhoneItemList", EmitDefaultValue:=False)>
        Private m_ItemList As Objects.InsCollection(Of ContactDeptPhoneItem)

        Public Property ContactDeptPhoneItemList As Objects.InsCollection(Of ContactDeptPhoneItem)
            Get
                ' Creates the collection on first read, so callers can add items without a Nothing
                ' check, even on a newly built or deserialized response.
                If m_ItemList Is Nothing Then m_ItemList = New Objects.InsCollection(Of ContactDeptPhoneItem)
                Return m_ItemList
            End Get
            Set(value As Objects.InsCollection(Of ContactDeptPhoneItem))
                m_ItemList = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="GetContactDeptPhoneItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetContactDeptPhoneItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
