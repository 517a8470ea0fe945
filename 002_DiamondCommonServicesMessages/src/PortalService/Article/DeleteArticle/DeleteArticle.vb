' Defines the WCF messages for deleting an article by id. The request carries the ArticleId, and
' the response adds nothing to ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PortalService.Article.DeleteArticle

    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id is serialized from the private field under the name ArticleId.
        ''' </summary>
        <DataMember(Name:="ArticleId")> _
        Private m_ArticleId As Integer
        Public Property ArticleId() As Integer
            Get
                Return m_ArticleId
            End Get
            Set(ByVal value As Integer)
                m_ArticleId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' With no members of its own, the reply carries only what ResponseDataBase and ResponseBase
    ''' supply.
    ''' </summary>
    Public Class ResponseData
        Inherits ResponseDataBase

        
    End Class

    <MessageContract(WrapperName:="DeleteArticle.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteArticle.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
