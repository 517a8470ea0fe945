' Holds the records behind writing a letter: a document row (WordDocs), a document-to-state link
' row, a template row with its field rows, and one field row that pairs a DataField name with a
' WordField name. WriteLetterData bundles one WordDocs, a field collection and a free-form
' ViewData dictionary into a single serializable object. Id properties, the WordDoc child and the
' collections are created on first read, so those getters do not return Nothing. WordTemplate and
' WriteLetterData expose their nested objects through a Children registry that is built lazily.
' Classes with string fields share one callback pattern: blank becomes Nothing before a write, and
' Nothing becomes String.Empty after writing and after reading.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.WriteLetter
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "WordDocs")>
	<DataTable("Connection_Company", "WordDocs", "doc_id", New String() {"doc_id"})>
	Public Class WordDocs
		Inherits InsObject

		''' <summary>
		''' Typed as IdValue, while TemplateId below is a plain Integer; the DocId getter creates an
		''' IdValue when the field is Nothing.
		''' </summary>
		<DataField("doc_id")> <DataMember(Name:="DocId", EmitDefaultValue:=False)> Protected m_DocId As IdValue
		<DataField("template_id")> <DataMember(Name:="TemplateId", EmitDefaultValue:=False)> Protected m_TemplateId As Integer
		<DataField("doc_path")> <DataMember(Name:="DocPath", EmitDefaultValue:=False)> Protected m_DocPath As String
		<DataField("doc_name")> <DataMember(Name:="DocName", EmitDefaultValue:=False)> Protected m_DocName As String
		<DataField("dscr")> <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String
		<DataField("attachment_level")> <DataMember(Name:="AttachmentLevel", EmitDefaultValue:=False)> Protected m_attachmentLevel As Integer
		''' <summary>
		''' The field is named m_UseAllStates, while both the property and the wire name are
		''' UseForAllStates, so search by the property name when tracing uses.
		''' </summary>
		<DataField("use_for_all_states")> <DataMember(Name:="UseForAllStates", EmitDefaultValue:=False)> Protected m_UseAllStates As Boolean
		''' <summary>
		''' Has a DataMember but no DataField, so States travels in the serialized form but is not
		''' paired with a column. Nothing in this class fills it, and a Nothing array is omitted on
		''' write and stays Nothing after a read.
		''' </summary>
		<DataMember(Name:="States", EmitDefaultValue:=False)> Protected m_States As Integer()


#Region " Properties "

		Public Property DocId() As IdValue
			Get
				' Stores a new IdValue straight into the field, without going through
				' SetFieldValue. Reading DocId therefore never gives Nothing, even on an object
				' read from a payload that omitted it.
				If m_DocId Is Nothing Then m_DocId = New IdValue()
				Return m_DocId
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_DocId, value, "DocId", True)
			End Set
		End Property

		Public Property TemplateId() As Integer
			Get
				Return m_TemplateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_TemplateId, value, "TemplateId", True)
			End Set
		End Property

		Public Property DocPath() As String
			Get
				Return m_DocPath
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DocPath, value, "DocPath", True)
			End Set
		End Property

		Public Property DocName() As String
			Get
				Return m_DocName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DocName, value, "DocName", True)
			End Set
		End Property

		Public Property Dscr() As String
			Get
				Return m_Dscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Dscr, value, "Dscr", True)
			End Set
		End Property

		Public Property AttachmentLevel() As Integer
			Get
				Return m_attachmentLevel
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_attachmentLevel, value, "AttachmentLevel", True)
			End Set
		End Property

		Public Property UseForAllStates() As Boolean
			Get
				Return m_UseAllStates
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_UseAllStates, value, "UseForAllStates", True)
			End Set
		End Property

		Public Property States() As Integer()
			Get
				Return m_States
			End Get
			Set(ByVal value As Integer())
				SetFieldValue(m_States, value, "States", True)
			End Set
		End Property

#End Region


#Region " Serialization "

		''' <summary>
		''' Example: a DocPath of "" or " " is omitted from the payload and reads back as
		''' String.Empty on the other side. Likewise, the sender's own DocPath is String.Empty once
		''' OnSerializedMethod has run.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_DocPath) Then
				m_DocPath = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_DocName) Then
				m_DocName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Dscr) Then
				m_Dscr = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DocPath Is Nothing Then
				m_DocPath = String.Empty
			End If
			If m_DocName Is Nothing Then
				m_DocName = String.Empty
			End If
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_DocPath Is Nothing Then
				m_DocPath = String.Empty
			End If
			If m_DocName Is Nothing Then
				m_DocName = String.Empty
			End If
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
		End Sub

#End Region
	End Class

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "WordDocsStateLink")>
	<DataTable("Connection_Company", "WordDocsStateLink", "", New String() {"doc_id", "state_id"})>
	Public Class WordDocsStateLink
		Inherits InsTableObject

		<DataMember(Name:="DocId", EmitDefaultValue:=False), DataField("doc_id")>
		Protected m_DocId As IdValue

		<DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id")>
		Protected m_StateId As IdValue

#Region " Properties "
		''' <summary>
		''' Both getters create their IdValue on first read. The class has no string fields, so it
		''' needs none of the serialization callbacks the others carry.
		''' </summary>
		Public Property DocId() As IdValue
			Get
				If m_DocId Is Nothing Then m_DocId = New IdValue()
				Return m_DocId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_DocId, value, "DocId", True)
			End Set
		End Property

		Public Property StateId() As IdValue
			Get
				If m_StateId Is Nothing Then m_StateId = New IdValue()
				Return m_StateId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_StateId, value, "StateId", True)
			End Set
		End Property
#End Region
	End Class

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "WordTemplate")>
	<DataTable("Connection_Company", "WordTemplate", "template_id", New String() {"template_id"})>
	<KnownType(GetType(WordTemplateField))>
	Partial Public Class WordTemplate
		Inherits InsObject

#Region " Fields "

		<DataMember(Name:="TemplateId", EmitDefaultValue:=False), DataField("template_id")>
		Protected m_TemplateId As IdValue

		<DataMember(Name:="AttachmentLevel", EmitDefaultValue:=False), DataField("attachment_level")>
		Protected m_AttachmentLevel As Integer

		<DataMember(Name:="Name", EmitDefaultValue:=False), DataField("template_name")>
		Protected m_Name As String

		<DataMember(Name:="Path", EmitDefaultValue:=False), DataField("template_path")>
		Protected m_Path As String

#End Region

#Region " Properties "

		Public Property TemplateId() As IdValue
			Get
				If m_TemplateId Is Nothing Then m_TemplateId = New IdValue()
				Return m_TemplateId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_TemplateId, value, "TemplateId", True)
			End Set
		End Property

		Public Property AttachmentLevel() As Integer
			Get
				Return m_AttachmentLevel
			End Get
			Set(value As Integer)
				SetFieldValue(m_AttachmentLevel, value, "AttachmentLevel", True)
			End Set
		End Property

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(value As String)
				SetFieldValue(m_Name, value, "Name", True)
			End Set
		End Property

		Public Property Path() As String
			Get
				Return m_Path
			End Get
			Set(value As String)
				SetFieldValue(m_Path, value, "Path", True)
			End Set
		End Property

		''' <summary>
		''' The setter passes False as SetFieldValue's last argument, unlike the scalar properties
		''' in this file, which pass True; keep that split when adding another collection property.
		''' </summary>
		Public Property Fields() As InsCollection(Of WordTemplateField)
			Get
				If m_Fields Is Nothing Then m_Fields = New InsCollection(Of WordTemplateField)()
				Return m_Fields
			End Get
			Set(value As InsCollection(Of WordTemplateField))
				SetFieldValue(m_Fields, value, "Fields", False)
			End Set
		End Property

		''' <summary>
		''' Marked NonSerialized and has no DataMember, so the registry is never written. After a
		''' read it is Nothing and is rebuilt the first time Children is read.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of WordTemplate)
		<DataMember(Name:="Fields", EmitDefaultValue:=False)>
		Private m_Fields As InsCollection(Of WordTemplateField)

		''' <summary>
		''' Built once per instance. It wraps the base class's Children and adds a "Fields" entry
		''' whose lambdas go through the Fields property, so reading that entry gives an empty
		''' collection rather than Nothing.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of WordTemplate)(MyBase.Children)
					m_Children.Add("Fields", Function(x) x.Fields, Sub(x, y) x.Fields = y)
				End If
				Return m_Children
			End Get
		End Property
#End Region

#Region " Serialization "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Name) Then
				m_Name = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Path) Then
				m_Path = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores Name and Path set to Nothing by OnSerializingMethod; this must list the
			' same fields as that method.
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Path Is Nothing Then m_Path = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Path Is Nothing Then m_Path = String.Empty
		End Sub

#End Region
	End Class

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "WordTemplateFields")>
	<DataTable("Connection_Company", "WordTemplateFields", "template_field_id", New String() {"template_field_id"})>
	Public Class WordTemplateField
		Inherits InsTableObject

		<DataField("template_field_id"), DataMember(Name:="TemplateFieldId", EmitDefaultValue:=False)>
		Protected m_TemplateFieldId As IdValue

		''' <summary>
		''' A plain Integer mapped to the template_id column, the same column WordTemplate maps to
		''' its IdValue TemplateId.
		''' </summary>
		<DataField("template_id"), DataMember(Name:="TemplateId", EmitDefaultValue:=False)>
		Protected m_TemplateId As Integer

		<DataField("data_field"), DataMember(Name:="DataField", EmitDefaultValue:=False)>
		Protected m_DataField As String

		<DataField("word_field"), DataMember(Name:="WordField", EmitDefaultValue:=False)>
		Protected m_WordField As String

#Region " Properties "

		Public Property TemplateFieldId() As IdValue
			Get
				If m_TemplateFieldId Is Nothing Then m_TemplateFieldId = New IdValue()
				Return m_TemplateFieldId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_TemplateFieldId, value, "TemplateFieldId", True)
			End Set
		End Property

		Public Property TemplateId() As Integer
			Get
				Return m_TemplateId
			End Get
			Set(value As Integer)
				SetFieldValue(m_TemplateId, value, "TemplateId", True)
			End Set
		End Property

		Public Property DataField() As String
			Get
				Return m_DataField
			End Get
			Set(value As String)
				SetFieldValue(m_DataField, value, "DataField", True)
			End Set
		End Property

		Public Property WordField() As String
			Get
				Return m_WordField
			End Get
			Set(value As String)
				SetFieldValue(m_WordField, value, "WordField", True)
			End Set
		End Property

#End Region

#Region " Serialization "

		''' <summary>
		''' Because a blank DataField or WordField is sent as absent and read back as String.Empty,
		''' a receiver cannot tell an empty name from a missing one.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_DataField) Then
				m_DataField = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WordField) Then
				m_WordField = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DataField Is Nothing Then m_DataField = String.Empty
			If m_WordField Is Nothing Then m_WordField = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_DataField Is Nothing Then m_DataField = String.Empty
			If m_WordField Is Nothing Then m_WordField = String.Empty
		End Sub

#End Region
	End Class

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(WordTemplateField))>
	Partial Public Class WriteLetterData
		Inherits InsObject

#Region " Properties "
		<DataMember(Name:="WordDoc", EmitDefaultValue:=False)>
		Protected m_WordDoc As WordDocs
		Public Property WordDoc As WordDocs
			Get
				' Creates a default WordDocs, calls ResetIsChanged on it, and stores it in the
				' field directly rather than through SetFieldValue, so merely reading WordDoc does
				' not pass through the setter.
				If m_WordDoc Is Nothing Then
					m_WordDoc = New WordDocs()
					m_WordDoc.ResetIsChanged()
				End If
				Return m_WordDoc
			End Get
			Set(value As WordDocs)
				SetFieldValue(m_WordDoc, value, "WordDoc", False)
			End Set
		End Property

		''' <summary>
		''' The values are typed Object, so the data contract serializer must know each value's
		''' runtime type. WordTemplateField is declared through KnownType on this class, and any
		''' other custom type placed here needs the same.
		''' </summary>
		<DataMember(Name:="ViewData", EmitDefaultValue:=False)>
		Protected m_ViewData As Dictionary(Of String, Object)
		Public Property ViewData As Dictionary(Of String, Object)
			Get
				If m_ViewData Is Nothing Then
					m_ViewData = New Dictionary(Of String, Object)()
				End If
				Return m_ViewData
			End Get
			Set(value As Dictionary(Of String, Object))
				SetFieldValue(m_ViewData, value, "ViewData", True)
			End Set
		End Property

		Public Property Fields() As InsCollection(Of WordTemplateField)
			Get
				If m_Fields Is Nothing Then
					m_Fields = New InsCollection(Of WordTemplateField)()
				End If
				Return m_Fields
			End Get
			Set(value As InsCollection(Of WordTemplateField))
				SetFieldValue(m_Fields, value, "Fields", False)
			End Set
		End Property

#End Region

		''' <summary>
		''' Follows the same lazy pattern as WordTemplate: the registry is never serialized and is
		''' rebuilt on the first access after a read.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of WriteLetterData)
		<DataMember(Name:="Fields", EmitDefaultValue:=False)>
		Private m_Fields As InsCollection(Of WordTemplateField)
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of WriteLetterData)(MyBase.Children)
					' Registers WordDoc before Fields. Calling either registered getter creates
					' its object if missing: an empty WordDocs after ResetIsChanged, or an empty
					' collection.
					m_Children.Add("WordDoc", Function(x) x.WordDoc, Sub(x, y) x.WordDoc = y)
					m_Children.Add("Fields", Function(x) x.Fields, Sub(x, y) x.Fields = y)
				End If
				Return m_Children
			End Get
		End Property

#Region " Serialization "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region
	End Class

End Namespace
