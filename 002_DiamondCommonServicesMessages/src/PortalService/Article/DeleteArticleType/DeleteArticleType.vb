' Defines the WCF messages for deleting an article type by id. The request carries the
' ArticleTypeId, and the response adds nothing of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PortalService.Article.DeleteArticleType

    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id is serialized from the private field under the name ArticleTypeId.
        ''' </summary>
        <DataMember(Name:="ArticleTypeId")> _
         Private m_ArticleTypeId As Integer
        Public Property ArticleTypeId() As Integer
            Get
                Return m_ArticleTypeId
            End Get
            Set(ByVal value As Integer)
                m_ArticleTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' With no members, the reply carries only what ResponseDataBase and ResponseBase supply.
    ''' </summary>
    Public Class ResponseData
        Inherits ResponseDataBase


    End Class

    <MessageContract(WrapperName:="DeleteArticleType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteArticleType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
