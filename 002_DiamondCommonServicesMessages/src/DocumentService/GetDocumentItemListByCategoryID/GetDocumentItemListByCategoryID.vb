' Defines the messages that list document items for one category id. The request carries the
' category id. The response carries a collection of DocumentItemList whose property creates an
' empty collection on first read. An empty or missing list therefore reaches callers as an empty
' collection whenever they go through the property. The serialization hooks add no behavior of
' their own.
Imports Diamond.Common.Objects

Namespace DocumentService.GetDocumentItemListByCategoryID
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    ''' <summary>
    ''' The wire name is CategoryId, taken from this attribute; the public property is spelled
    ''' CategoryID, and that spelling does not affect the message.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="CategoryId", EmitDefaultValue:=False)> _
    Private m_CategoryId As Integer

#End Region

#Region "Public Properties"
    Public Property CategoryID() As Integer
        Get
            Return m_CategoryId
        End Get
        Set(ByVal value As Integer)
            m_CategoryId = value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' KnownType registers DocumentItemList for the items in the response collection.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(DocumentService.DocumentItemList))> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"
    ''' <summary>
    ''' The field stays Nothing until the getter first runs, so a response whose list was never read
    ''' or set is written without this element.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="DocumentItemList", EmitDefaultValue:=False)> _
    Private m_DocumentItemList As InsCollection(Of DocumentService.DocumentItemList)

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Lazily creates the collection. If the element was missing from the message, the first read
    ''' on the receiving side returns a new empty collection instead of Nothing.
    ''' </summary>
    Public Property DocumentItemList() As Objects.InsCollection(Of DocumentService.DocumentItemList)
        Get
            If m_DocumentItemList Is Nothing Then
                m_DocumentItemList = New Objects.InsCollection(Of DocumentService.DocumentItemList)
            End If
            Return m_DocumentItemList
        End Get
        Set(ByVal value As Objects.InsCollection(Of DocumentService.DocumentItemList))
            m_DocumentItemList = value
        End Set
    End Property

#End Region

#Region "Serialization Methods"
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


    End Sub

    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


    End Sub
#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetDocumentItemListByCategoryID.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

#Region "Public Constructors"


#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="GetDocumentItemListByCategoryID.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Public Constructors"


#End Region

End Class
End Namespace
