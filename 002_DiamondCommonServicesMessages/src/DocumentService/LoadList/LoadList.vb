' Defines the messages that load document lists for a company. The request carries only the
' company id. The response carries three collections: document categories, documents, and
' sort-type combo items. Each collection's getter creates an empty collection on first read. Any
' collection that was never filled or read is therefore omitted from the message, and on the other
' side it appears as an empty collection when accessed through its property.
Imports Diamond.Common.Objects

Namespace DocumentService.LoadList
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"
    ''' <summary>
    ''' Omitted when 0, so a request with no company set reaches the service as CompanyId 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Private m_CompanyId As Integer
#End Region

#Region "Public Properties"


    Public Property CompanyId As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal value As Integer)
            m_CompanyId = value
        End Set
    End Property


#End Region

End Class

''' <summary>
''' KnownType registers the three element types held by the response collections so the serializer
''' can read and write them.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(DocumentCategoryItem))> _
<System.Runtime.Serialization.KnownType(GetType(DocumentItem))> _
<System.Runtime.Serialization.KnownType(GetType(Objects.ComboData2))> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"
    ''' <summary>
    ''' Each of these fields is Nothing until its getter or setter is used. For example, if the
    ''' service only fills Documents, Categories and SortTypeItems stay Nothing and are not sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Categories", EmitDefaultValue:=False)> _
    Private m_Categories As Objects.InsCollection(Of DocumentCategoryItem)
    <System.Runtime.Serialization.DataMember(Name:="Documents", EmitDefaultValue:=False)> _
    Private m_Documents As Objects.InsCollection(Of DocumentItem)
    <System.Runtime.Serialization.DataMember(Name:="SortTypeItems", EmitDefaultValue:=False)> _
    Private m_SortTypeItems As Objects.InsCollection(Of Objects.ComboData2)
#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Returns the existing collection or creates one, so adding to Categories never needs a
    ''' Nothing check. The same pattern applies to Documents and SortTypeItems below.
    ''' </summary>
    Public Property Categories() As Objects.InsCollection(Of DocumentService.DocumentCategoryItem)
        Get
            If m_Categories Is Nothing Then
                m_Categories = New Objects.InsCollection(Of DocumentService.DocumentCategoryItem)
            End If
            Return m_Categories
        End Get
        Set(ByVal value As Objects.InsCollection(Of DocumentService.DocumentCategoryItem))
            m_Categories = value
        End Set
    End Property

    Public Property Documents() As Objects.InsCollection(Of DocumentService.DocumentItem)
        Get
            If m_Documents Is Nothing Then
                m_Documents = New Objects.InsCollection(Of DocumentService.DocumentItem)
            End If
            Return m_Documents
        End Get
        Set(ByVal value As Objects.InsCollection(Of DocumentService.DocumentItem))
            m_Documents = value
        End Set
    End Property

    Public Property SortTypeItems() As Objects.InsCollection(Of Objects.ComboData2)
        Get
            If m_SortTypeItems Is Nothing Then
                m_SortTypeItems = New Objects.InsCollection(Of Objects.ComboData2)
            End If
            Return m_SortTypeItems
        End Get
        Set(ByVal value As Objects.InsCollection(Of Objects.ComboData2))
            m_SortTypeItems = value
        End Set
    End Property

#End Region

End Class

<System.ServiceModel.MessageContract(WrapperName:="LoadList.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)



End Class

<System.ServiceModel.MessageContract(WrapperName:="LoadList.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

End Class
End Namespace
