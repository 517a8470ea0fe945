Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal.Articles

Namespace PortalService.Article.SaveArticlePriorities
    ''' <summary>
    ''' Defines the WCF messages for saving article priorities. The request sends a List of
    ''' ArticlePriorityType, and the response adds nothing of its own. They are wrapped under
    ''' SaveArticlePriorities.Request and SaveArticlePriorities.Response.
    ''' </summary>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The list is serialized from the private field under the name ArticlePriorityTypes, the
        ''' same name the load response uses.
        ''' </summary>
        <DataMember(Name:="ArticlePriorityTypes")> _
         Private m_ArticlePriorityTypes As List(Of ArticlePriorityType)

        Public Property ArticlePriorityTypes As List(Of ArticlePriorityType)
            Get
                Return m_ArticlePriorityTypes
            End Get
            Set(ByVal value As List(Of ArticlePriorityType))
                m_ArticlePriorityTypes = value

            End Set
        End Property
    End Class

    ''' <summary>
    ''' With no members, the reply carries only what ResponseDataBase and ResponseBase supply.
    ''' </summary>
    Public Class ResponseData
        Inherits ResponseDataBase


    End Class

    <MessageContract(WrapperName:="SaveArticlePriorities.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveArticlePriorities.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
