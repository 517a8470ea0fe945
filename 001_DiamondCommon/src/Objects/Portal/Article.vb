' Holds one article row as a data-contract object. Each protected field carries a DataField column
' name and a DataMember wire name, and each public property reads its field directly while routing
' writes through the inherited SetFieldValue with the property's name. The three serialization
' callbacks keep text and date fields in one shape in memory and another on the wire. Just before
' writing, blank titles or contents and empty dates become Nothing; just after writing, and after
' reading, Nothing becomes an empty value again. Code that reads these fields outside
' serialization can therefore expect empty values rather than Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace Objects.Portal

    ''' <summary>
    ''' Represents a Portal Article.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "Article", "article_id", "article_id")> Public Class Article
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue to False, so a field still at its type's
        ''' default (0, False or Nothing) is left out of the serialized output and arrives as that
        ''' default on the other side.
        ''' </summary>
        <DataField("article_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleId")>
        Protected m_ArticleId As IdValue

        <DataField("articletype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleTypeId")>
        Protected m_ArticleTypeId As Integer

        <DataField("articleprioritytype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticlePriorityTypeId")>
        Protected m_ArticlePriorityTypeId As Integer

        <DataField("articleflagtype_id"), DataMember(EmitDefaultValue:=False, Name:="ArticleFlagTypeId")>
        Protected m_ArticleFlagTypeId As Integer

        <DataField("article_title"), DataMember(EmitDefaultValue:=False, Name:="Title")>
        Protected m_Title As String

        <DataField("article_content"), DataMember(EmitDefaultValue:=False, Name:="Content")>
        Protected m_Content As String

        <DataField("eff_date"), DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")>
        Protected m_EffectiveDate As InsDateTime

        <DataField("exp_date"), DataMember(EmitDefaultValue:=False, Name:="ExpirationDate")>
        Protected m_ExpirationDate As InsDateTime

        <DataField("active"), DataMember(EmitDefaultValue:=False, Name:="Active")>
        Protected m_Active As Boolean

#End Region 'Fields

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Article"/> class.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region 'Constructors

#Region " Properties "

        Public Property ArticleId() As IdValue
            Get
                Return m_ArticleId
            End Get
            Set(value As IdValue)
                ' Every setter passes the field by reference together with the property's name
                ' instead of assigning directly, so the name string has to stay in step with the
                ' property if either is renamed.
                SetFieldValue(m_ArticleId, value, "ArticleId")
            End Set
        End Property

        Public Property ArticleTypeId() As Integer
            Get
                Return m_ArticleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ArticleTypeId, value, "ArticleTypeId")
            End Set
        End Property

        Public Property ArticlePriorityTypeId() As Integer
            Get
                Return m_ArticlePriorityTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ArticlePriorityTypeId, value, "ArticlePriorityTypeId")
            End Set
        End Property

        Public Property ArticleFlagTypeId() As Integer
            Get
                Return m_ArticleFlagTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ArticleFlagTypeId, value, "ArticleFlagTypeId")
            End Set
        End Property

        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(value As String)
                SetFieldValue(m_Title, value, "Title")
            End Set
        End Property
        Public Property Content() As String
            Get
                Return m_Content
            End Get
            Set(value As String)
                SetFieldValue(m_Content, value, "Content")
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Active, value, "Active")
            End Set
        End Property
#End Region 'Properties

#Region " Serialization "

        ''' <summary>
        ''' Runs before the data contract serializer writes the object. A title of only spaces, for
        ''' example, becomes Nothing here so the member is omitted; the OnSerialized callback below
        ''' then sets it to String.Empty, so the original spaces are not kept after the object has
        ''' been serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Title) Then Me.m_Title = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Content) Then Me.m_Content = Nothing
            ' Empty dates are switched to their Nothing state through the InsDateTime's own
            ' methods, in the same way as the string handling above.
            If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
            If Me.m_ExpirationDate.IsEmpty Then Me.m_ExpirationDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Undoes the pre-write changes once writing has finished, so the live object goes back
            ' to holding empty strings and empty dates rather than Nothing.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_Content Is Nothing Then Me.m_Content = String.Empty
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer creates the object without running its constructor, and
            ' members left out on the wire stay Nothing, so the same restoration is needed here
            ' after reading.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_Content Is Nothing Then Me.m_Content = String.Empty
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
        End Sub

#End Region 'Serialization

End Class 'Article

End Namespace 'Diamond.Common.Objects.Portal
