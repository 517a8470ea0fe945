' Defines the message contracts for GetDocumentCategoryItemListByParentID. The request names a
' parent category and a company, and the response returns the matching categories as an
' InsCollection. RequestData and ResponseData travel inside the Request and Response envelopes
' through the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DocumentService.GetDocumentCategoryItemListByParentID

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A ParentCategoryId of 0 is not emitted, and it reads back as 0 when the element is
        ''' absent.
        ''' </summary>
        <DataMember(Name:="ParentCategoryId", EmitDefaultValue:=False)>
        Private m_ParentCategoryId As Integer

        ''' <summary>
        ''' CompanyId follows the same rule, so a company id of 0 cannot be told apart from one that
        ''' was never sent.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer


        Public Property ParentCategoryId As Integer
            Get
                Return m_ParentCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ParentCategoryId = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(DocumentCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DocumentCategoryItemList", EmitDefaultValue:=False)>
        Private m_DocumentCategoryItems As Objects.InsCollection(Of DocumentCategoryItem)


        Public Property DocumentCategoryItemList As Objects.InsCollection(Of DocumentCategoryItem)
            Get
                ' Reading the list replaces Nothing with a new empty collection. Even after the
                ' setter is given Nothing, the next read therefore returns an empty list, not
                ' Nothing.
                If m_DocumentCategoryItems Is Nothing Then m_DocumentCategoryItems = New Objects.InsCollection(Of DocumentCategoryItem)
                Return m_DocumentCategoryItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of DocumentCategoryItem))
                m_DocumentCategoryItems = value
            End Set
        End Property

        ''' <summary>
        ''' The hooks are empty and change no state before or after serialization.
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

    <MessageContract(WrapperName:="GetDocumentCategoryItemListByParentID.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetDocumentCategoryItemListByParentID.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
