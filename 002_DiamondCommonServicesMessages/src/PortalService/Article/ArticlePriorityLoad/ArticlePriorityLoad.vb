' Defines the WCF messages for loading article priority types. The request adds no data of its
' own, and the response returns a List of ArticlePriorityType under the name ArticlePriorityTypes.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Articles

Namespace PortalService.Article.ArticlePriorityLoad
    ''' <summary>
    ''' No members are added, so the request carries only what RequestDataBase and RequestBase
    ''' supply.
    ''' </summary>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The DataMember name fixes the wire name as ArticlePriorityTypes, even though the field
        ''' is spelled m_ArticlepriorityTypes.
        ''' </summary>
        <DataMember(Name:="ArticlePriorityTypes")> _
        Private m_ArticlepriorityTypes As List(Of ArticlePriorityType)

        Public Property ArticlePriorityTypes As List(Of ArticlePriorityType)
            Get
                Return m_ArticlepriorityTypes
            End Get
            Set(ByVal value As List(Of ArticlePriorityType))
                m_ArticlepriorityTypes = value

            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ArticlePriorityLoad.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ArticlePriorityLoad.Request")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
