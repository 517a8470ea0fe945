' Messages for fetching one news article: RequestData sends an article id and ResponseData returns
' a single NewsItem, each carried by a named Request or Response message contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace NewsService.GetNewsItem
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private data "
        ''' <summary>
        ''' The wire name is ArticleId while the property is ArticleID; only the DataMember name
        ''' matters to the serializer. An id of 0 is not emitted.
        ''' </summary>
        <DataMember(Name:="ArticleId", EmitDefaultValue:=False)> Private m_ArticleId As Integer
#End Region ' Private data
	
#Region " Public methods -- Contract "
		Public Property ArticleID As Integer
			Get
				Return m_ArticleId
			End Get
			Set(ByVal value As Integer)
				m_ArticleId = value
			End Set
		End Property
#End Region ' Public methods -- Contract
    End Class

    <DataContract(), KnownType(GetType(NewsItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private data "
        <DataMember(Name:="NewsItem", EmitDefaultValue:=False)> Private m_NewsItem As NewsItem
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property NewsItem As NewsItem
            Get
                ' Creates an empty NewsItem on first read, since a response without the item
                ' leaves this field Nothing after deserialization.
                If m_NewsItem Is Nothing Then m_NewsItem = New NewsItem()
                Return m_NewsItem
            End Get
            Set(ByVal value As NewsItem)
                m_NewsItem = value
            End Set
        End Property
#End Region ' Public methods -- Contract
    End Class

    <MessageContract(WrapperName:="GetNewsItem.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetNewsItem.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
