' Defines the data contracts for GetDocumentCategoryItemList. The request adds no criteria beyond
' the request base, and the response returns the categories as an InsCollection.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DocumentService.GetDocumentCategoryItemList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' The KnownType attribute lets the serializer accept DocumentCategoryItem elements inside the
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DocumentCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DocumentCategoryItemList", EmitDefaultValue:=False)>
        Private m_DocumentCategoryItems As Objects.InsCollection(Of DocumentCategoryItem)


        Public Property DocumentCategoryItemList As Objects.InsCollection(Of DocumentCategoryItem)
            Get
                ' When the list is Nothing, for example because the sender omitted it, it is
                ' created lazily on read, so callers always get a collection and never Nothing.
                If m_DocumentCategoryItems Is Nothing Then m_DocumentCategoryItems = New Objects.InsCollection(Of DocumentCategoryItem)
                Return m_DocumentCategoryItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of DocumentCategoryItem))
                m_DocumentCategoryItems = value
            End Set
        End Property

        ''' <summary>
        ''' The hooks are empty, so the collection is serialized exactly as it stands.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="GetDocumentCategoryItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetDocumentCategoryItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
