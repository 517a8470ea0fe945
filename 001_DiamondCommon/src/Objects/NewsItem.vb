' Holds one news article's text, active dates, flags and type ids as a serializable data object
' whose private fields carry both a column name and a data-contract member name. The properties
' only pass values through. The three serialization callbacks keep blank text out of the
' serialized form while making sure the live object's title and content strings are never Nothing
' outside serialization.
Namespace Objects

	<Serializable()>
	<Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class NewsItem
		Inherits InsObject

		''' <summary>
		''' The DataField attribute names the column the field maps to, and the DataMember attribute
		''' names the serialized element. With EmitDefaultValue False, an id of 0 is left out of the
		''' output and reads back as 0.
		''' </summary>
		<Common.Attributes.DataField("article_id")>
		<Runtime.Serialization.DataMember(Name:="ArticleId", EmitDefaultValue:=False)>
		Private m_ArticleId As Integer
		Public Property ArticleId As Integer
			Get
				Return m_ArticleId
			End Get
			Set(value As Integer)
				m_ArticleId = value
			End Set
		End Property

		<Common.Attributes.DataField("article_title")>
		<Runtime.Serialization.DataMember(Name:="ArticleTitle", EmitDefaultValue:=False)>
		Private m_ArticleTitle As String
		Public Property ArticleTitle As String
			Get
				Return m_ArticleTitle
			End Get
			Set(value As String)
				m_ArticleTitle = value
			End Set
		End Property

		<Common.Attributes.DataField("article_content")>
		<Runtime.Serialization.DataMember(Name:="ArticleContent", EmitDefaultValue:=False)>
		Private m_ArticleContent As String
		Public Property ArticleContent As String
			Get
				Return m_ArticleContent
			End Get
			Set(value As String)
				m_ArticleContent = value
			End Set
		End Property

		''' <summary>
		''' Because defaults are not emitted, an unset date (DateTime.MinValue) is dropped when
		''' serializing, and a missing element leaves MinValue after deserializing.
		''' </summary>
		<Common.Attributes.DataField("eff_date")>
		<Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Private m_EffectiveDate As DateTime
		Public Property EffectiveDate As DateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(value As DateTime)
				m_EffectiveDate = value
			End Set
		End Property

		<Common.Attributes.DataField("exp_date")>
		<Runtime.Serialization.DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
		Private m_ExpirationDate As DateTime
		Public Property ExpirationDate As DateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(value As DateTime)
				m_ExpirationDate = value
			End Set
		End Property

		''' <summary>
		''' A False Active is omitted from the output, which matches the False a reader gets when
		''' the element is absent.
		''' </summary>
		<Common.Attributes.DataField("active")>
		<Runtime.Serialization.DataMember(Name:="Active", EmitDefaultValue:=False)>
		Private m_Active As Boolean
		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set(value As Boolean)
				m_Active = value
			End Set
		End Property

		<Common.Attributes.DataField("articletype_id")>
		<Runtime.Serialization.DataMember(Name:="ArticleTypeId", EmitDefaultValue:=False)>
		Private m_ArticleTypeId As Integer
		Public Property ArticleTypeId As Integer
			Get
				Return m_ArticleTypeId
			End Get
			Set(value As Integer)
				m_ArticleTypeId = value
			End Set
		End Property

		<Common.Attributes.DataField("articleprioritytype_id")>
		<Runtime.Serialization.DataMember(Name:="ArticlePriorityTypeId", EmitDefaultValue:=False)>
		Private m_ArticlePriorityTypeId As Integer
		Public Property ArticlePriorityTypeId As Integer
			Get
				Return m_ArticlePriorityTypeId
			End Get
			Set(value As Integer)
				m_ArticlePriorityTypeId = value
			End Set
		End Property

		<Common.Attributes.DataField("articleflagtype_id")>
		<Runtime.Serialization.DataMember(Name:="ArticleFlagTypeId", EmitDefaultValue:=False)>
		Private m_ArticleFlagTypeId As Integer
		Public Property ArticleFlagTypeId As Integer
			Get
				Return m_ArticleFlagTypeId
			End Get
			Set(value As Integer)
				m_ArticleFlagTypeId = value
			End Set
		End Property

		<Common.Attributes.DataField("state_id")>
		<Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Private m_StateId As Integer
		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				m_StateId = value
			End Set
		End Property

#Region " Serialization methods "
		''' <summary>
		''' Runs just before serialization. Whitespace-only text becomes Nothing so that
		''' EmitDefaultValue False drops it; for example a title of "   " produces no ArticleTitle
		''' element at all.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_ArticleTitle) Then m_ArticleTitle = Nothing
			If String.IsNullOrWhiteSpace(m_ArticleContent) Then m_ArticleContent = Nothing
		End Sub
		''' <summary>
		''' Runs after serialization to put back non-null strings. The original text is not kept, so
		''' a title that was "   " is "" afterwards, not "   ".
		''' </summary>
		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_ArticleTitle Is Nothing Then m_ArticleTitle = String.Empty
			If m_ArticleContent Is Nothing Then m_ArticleContent = String.Empty
		End Sub
		''' <summary>
		''' An element absent from the input leaves its field Nothing, so both strings are set to
		''' empty and callers can use them without a null check.
		''' </summary>
		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
			If m_ArticleTitle Is Nothing Then m_ArticleTitle = String.Empty
			If m_ArticleContent Is Nothing Then m_ArticleContent = String.Empty
		End Sub
#End Region

	End Class

End Namespace
