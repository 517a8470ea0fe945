' Defines the WCF messages for loading the articles of one type. The request carries an
' ArticleTypeId, and the response returns a collection of Article objects. They are wrapped under
' LoadArticlesByType.Request and LoadArticlesByType.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Articles

Namespace PortalService.Article.LoadArticlesByType
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Serialized from the private field under the name ArticleTypeId; EmitDefaultValue stays
        ''' at its default.
        ''' </summary>
        <DataMember(Name:="ArticleTypeId")>
        Private m_ArticleTypeId As Integer
       
        Public Property ArticleTypeId As Integer
            Get
                Return m_ArticleTypeId
            End Get
            Set(ByVal value As Integer)
                m_ArticleTypeId = value

            End Set
        End Property
    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The item type is spelled out in full because, inside the PortalService.Article
        ''' namespace, the bare name Article would be taken as that namespace rather than the class.
        ''' </summary>
        <DataMember(Name:="Articles")>
        Private m_Articles As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.Articles.Article)
      

        Public Property Articles() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.Articles.Article)
            Get
                Return m_Articles
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.Articles.Article))
                m_Articles = value

            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadArticlesByType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadArticlesByType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
