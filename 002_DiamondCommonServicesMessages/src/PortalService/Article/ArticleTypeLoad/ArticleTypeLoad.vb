' Defines the WCF messages for loading article types for a route. The request carries a RouteId
' and the response a collection of ArticleType values. They are wrapped under
' ArticleTypeLoad.Request and ArticleTypeLoad.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Articles

Namespace PortalService.Article.ArticleTypeLoad
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The attribute leaves EmitDefaultValue at its default of True, unlike the notes contracts
        ''' in this document, which set it to False.
        ''' </summary>
        <DataMember(Name:="RouteId")>
        Private m_RouteId As Integer

        Public Property RouteId As Integer
            Get
                Return m_RouteId
            End Get
            Set(ByVal value As Integer)
                m_RouteId = value

            End Set
        End Property
    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The collection type is written with its full namespace,
        ''' Diamond.Common.Objects.InsCollection, although it is not imported here.
        ''' </summary>
        <DataMember(Name:="ArticleTypes")>
        Private m_ArticleTypes As Diamond.Common.Objects.InsCollection(Of ArticleType)
         Public Property ArticleTypes() As Diamond.Common.Objects.InsCollection(Of ArticleType)
            Get
                Return m_ArticleTypes
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of ArticleType))
                m_ArticleTypes = value

            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ArticleTypeLoad.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ArticleTypeLoad.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
