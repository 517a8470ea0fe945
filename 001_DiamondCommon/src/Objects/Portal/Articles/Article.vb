' Describes an article as a portal configuration object backed by a table row, with typed access
' to its child articles and a way to copy it as a new record. Most fields pair a DataField column
' with a DataMember wire name. ActionTypeId and States have only the DataMember, so they travel in
' serialized form without a column mapping. Property setters pass through the inherited
' SetFieldValue, Children wraps the base class's children in a typed collection on first use, and
' Clone and ToString lean on the inherited fill, IsNew and IsChanged members.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal.Articles

    ''' <summary>
    ''' Represents a Portal Article.
    ''' </summary>
    <Serializable(), CLSCompliant(True), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Articles/"), DataTable("Connection_Diamond", "Article", "article_id", "article_id"), DataFieldMissing("added_date")> Public Class Article
        Inherits InsTableObject
        Implements IPortalConfigurationObject

#Region " Fields "

        <DataMember(EmitDefaultValue:=False, Name:="ActionTypeId")> Protected m_ActionTypeId As Diamond.Common.Enums.Configuration.ActionType

        <DataField("active"), DataMember(EmitDefaultValue:=False, Name:="Active")> Protected m_Active As Boolean

        <DataField("article_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleId")> Protected m_ArticleId As IdValue

        <DataField("articleflagtype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleFlagTypeId")> Protected m_ArticleFlagTypeId As Integer

        <DataField("articleprioritytype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticlePriorityTypeId")> Protected m_ArticlePriorityTypeId As Integer

        <DataField("articletype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleTypeId")> Protected m_ArticleTypeId As IdValue

        ''' <summary>
        ''' Typed wrapper cached by the Children property. It has neither DataField nor DataMember
        ''' and is marked NonSerialized, so a copy made by serialization starts with Nothing here
        ''' and gets a new wrapper on its first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Article)

        <DataField("article_content"), DataMember(EmitDefaultValue:=False, Name:="Content")> Protected m_Content As String

        <DataField("eff_date"), DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")> Protected m_EffectiveDate As Date

        <DataField("exp_date"), DataMember(EmitDefaultValue:=False, Name:="ExpirationDate")> Protected m_ExpirationDate As Date

        <DataMember(EmitDefaultValue:=False, Name:="States")> Protected m_States As List(Of Integer)

        <DataField("article_title"), DataMember(EmitDefaultValue:=False, Name:="Title")> Protected m_Title As String

        ''' <summary>
        ''' Maps to the site_id column under the wire name RouteId. Unlike the other members it
        ''' keeps the default EmitDefaultValue, so a RouteId of 0 is still written out.
        ''' </summary>
        <DataField("site_id"), DataMember(Name:="RouteId")> Private m_RouteId As Integer

#End Region 'Fields

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Article"/> class.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region 'Constructors

#Region " Properties "
        Public Property ActionTypeId() As Diamond.Common.Enums.Configuration.ActionType Implements IPortalConfigurationObject.ActionTypeId
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Configuration.ActionType)
                SetFieldValue(Me.m_ActionTypeId, value, "ActionTypeId")
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_Active, value, "Active")
            End Set
        End Property

        Public Property ArticleId() As IdValue
            Get
                Return Me.m_ArticleId
            End Get
            Set(value As IdValue)
                SetFieldValue(Me.m_ArticleId, value, "ArticleId")
            End Set
        End Property

        Public Property ArticleFlagTypeId() As Integer
            Get
                Return Me.m_ArticleFlagTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_ArticleFlagTypeId, value, "ArticleFlagTypeId")
            End Set
        End Property

        Public Property ArticlePriorityTypeId() As Integer
            Get
                Return Me.m_ArticlePriorityTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_ArticlePriorityTypeId, value, "ArticlePriorityTypeId")
            End Set
        End Property

        Public Property ArticleTypeId() As IdValue
            Get
                Return Me.m_ArticleTypeId
            End Get
            Set(value As IdValue)
                SetFieldValue(Me.m_ArticleTypeId, value, "ArticleTypeId")
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The wrapper is built over MyBase.Children on the first read and reused for every
                ' later read.
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of Article)(MyBase.Children)
                End If
                Return Me.m_Children
            End Get
        End Property

        Public Property Content() As String
            Get
                Return Me.m_Content
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Content, value, "Content")
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(Me.m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(Me.m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        ''' <summary>
        ''' States is a plain list that passes through SetFieldValue only when a whole list is
        ''' assigned; adding to or removing from the returned list changes it without going through
        ''' the setter.
        ''' </summary>
        Public Property States() As List(Of Integer)
            Get
                Return m_States
            End Get
            Set(value As List(Of Integer))
                SetFieldValue(m_States, value, "States")
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.m_Title
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Title, value, "Title")
            End Set
        End Property

        Public Property RouteId() As Integer
            Get
                Return Me.m_RouteId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_RouteId, value, "RouteId")
            End Set
        End Property

#End Region 'Properties

#Region " Methods "

        ''' <summary>
        ''' Copies this article into a fresh instance with FillKeepDeepMemoryLocation, passing False
        ''' as its second argument. It then gives the copy a new IdValue so it does not carry the
        ''' source's key, which matches the note about copies being saved as new rows.
        ''' </summary>
        Public Function Clone() As Article
            ' NOTE: Clones are saved as new objects (not updates).
            Dim clonedArticle As New Article
            clonedArticle.FillKeepDeepMemoryLocation(Me, False)
            clonedArticle.ArticleId = New IdValue
            Return clonedArticle
        End Function

        Public Overrides Function ToString() As String
            ' Shows the title, the two dates in the current culture's short date form and the id.
            ' It then appends "(new)" when IsNew is True, otherwise "(changed)" when IsChanged is
            ' True, otherwise nothing, so a new object that has also been edited shows only
            ' "(new)".
            Return String.Format("{0} (Eff: {1} Exp: {2} Id: {3}){4}", Title, EffectiveDate.ToShortDateString(), ExpirationDate.ToShortDateString(), ArticleId, If(IsNew, "(new)", If(IsChanged, "(changed)", "")))
        End Function

#End Region 'Methods

    End Class 'Article

End Namespace 'Diamond.Common.Objects.Portal.Articles
