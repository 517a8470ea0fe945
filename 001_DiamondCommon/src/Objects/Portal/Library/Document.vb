' Holds one uploaded library file, its bytes and its metadata, as a change-tracked record.
' Attributes map each stored field to a column of the Document table and expose it as a
' data-contract member. Every property setter passes the new value and the property name to the
' inherited SetFieldValue, so callers should write through the properties rather than the fields.
' Clone returns a copy whose DocumentId is 0, and ToString builds a one-line label. Three
' serialization callbacks turn blank strings into Nothing just before serialization, then turn
' Nothing back into String.Empty afterwards and after deserialization.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Configuration

Namespace Objects.Portal.Library
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Libary/")> _
	<DataTable("Connection_Diamond", "Document", "document_id", "document_id")> _
	<DataFieldMissing("added_date")> _
	Public Class Document
		Inherits InsTableObject
		Implements Interfaces.IPortalConfigurationObject

#Region " Member Declarations "

		''' <summary>
		''' EmitDefaultValue is False on every member, so a False, 0 or Nothing value is left out of
		''' the payload and comes back as the type's default, which cannot be told apart from a
		''' value that was really sent.
		''' </summary>
		<DataField("active")> _
		<DataMember(Name:="Active", EmitDefaultValue:=False)> _
		Protected m_Active As Boolean

		<DataField("documentcategory_id")> _
		<DataMember(Name:="DocumentCategoryId", EmitDefaultValue:=False)> _
		Protected m_DocumentCategoryId As Integer

		<DataField("document_id")> _
		<DataMember(Name:="DocumentId", EmitDefaultValue:=False)> _
		Protected m_DocumentId As Integer

		''' <summary>
		''' DocumentInfo copies the size and title of this record but not these bytes.
		''' </summary>
		<DataField("file_data")> _
		<DataMember(Name:="FileData", EmitDefaultValue:=False)> _
		Protected m_FileData() As Byte

		<DataField("file_name")> _
		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Protected m_FileName As String

		<DataField("file_size")> _
		<DataMember(Name:="FileSize", EmitDefaultValue:=False)> _
		Protected m_FileSize As Decimal

		<DataField("title")> _
		<DataMember(Name:="Title", EmitDefaultValue:=False)> _
		Protected m_Title As String

		<DataField("date_uploaded")> _
		<DataMember(Name:="UploadDate", EmitDefaultValue:=False)> _
		Protected m_UploadDate As Date

		''' <summary>
		''' This member has no DataField attribute, unlike the column-backed fields, so it travels
		''' only through the data contract.
		''' </summary>
		<DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
		Protected m_ActionTypeId As ActionType

		''' <summary>
		''' Browsable(False) hides the content type from property grids and designers; it is still
		''' stored and serialized.
		''' </summary>
		<DataField("content_type")> _
		<DataMember(Name:="ContentType", EmitDefaultValue:=False)> _
		<System.ComponentModel.Browsable(False)> _
		Protected m_ContentType As String

#End Region

#Region " Property Declarations "

		Public Property ActionTypeId() As ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
			Get
				Return Me.m_ActionTypeId
			End Get
			Set(ByVal value As ActionType)
				Me.SetFieldValue(Me.m_ActionTypeId, value, "ActionTypeId", True)
			End Set
		End Property

		Public Property Active() As Boolean
			Get
				Return Me.m_Active
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Me.m_Active, value, "Active", True)
			End Set
		End Property

		Public Property ContentType() As String
			Get
				Return Me.m_ContentType
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_ContentType, value, "ContentType", True)
			End Set
		End Property

		Public Property DocumentCategoryId() As Integer
			Get
				Return Me.m_DocumentCategoryId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_DocumentCategoryId, value, "DocumentCategoryId", True)
			End Set
		End Property

		Public Property DocumentId() As Integer
			Get
				Return Me.m_DocumentId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_DocumentId, value, "DocumentId", True)
			End Set
		End Property

		Public Property FileData() As Byte()
			Get
				Return Me.m_FileData
			End Get
			Set(ByVal value() As Byte)
				' Replacing the whole array goes through SetFieldValue, but writing into the
				' elements of the existing array does not call this setter.
				Me.SetFieldValue(Me.m_FileData, value, "FileData", True)
			End Set
		End Property

		Public Property FileName() As String
			Get
				Return Me.m_FileName
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_FileName, value, "FileName", True)
			End Set
		End Property

		Public Property FileSize() As Decimal
			Get
				Return Me.m_FileSize
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Me.m_FileSize, value, "FileSize", True)
			End Set
		End Property

		Public Property Title() As String
			Get
				Return Me.m_Title
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Me.m_Title, value, "Title", True)
			End Set
		End Property

		Public Property UploadDate() As Date
			Get
				Return Me.m_UploadDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Me.m_UploadDate, value, "UploadDate", True)
			End Set
		End Property

#End Region

#Region " Methods "

		''' <summary>
		''' Shadows hides the base Clone instead of overriding it, so a call made through an
		''' InsTableObject reference runs the base version. The key is zeroed after
		''' FillKeepDeepMemoryLocation copies the source, so the copy has DocumentId 0 and every
		''' other field as copied.
		''' </summary>
		Public Shadows Function Clone() As Document
			Dim _target As New Document
			_target.FillKeepDeepMemoryLocation(Me)
			_target.DocumentId = 0
			Return _target
		End Function

		''' <summary>
		''' The suffix is "(new)" when IsNew, else "(changed)" when IsChanged, else empty. For
		''' example, category 3, document 12, title "Guide" and a new record give "Category Id: 3,
		''' Document Id: 12, Title: Guide(new)", with no space before the suffix.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("Category Id: {0}, Document Id: {1}, Title: {2}{3}", _
				DocumentCategoryId.ToString, _
				DocumentId.ToString, _
				Title, _
				If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#Region " OnSerializing/Ed/ing Events "

		''' <summary>
		''' An empty or whitespace-only string becomes Nothing here, so with EmitDefaultValue False
		''' a Title of "   " is left out of the payload entirely.
		''' </summary>
		<OnSerializing()> _
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Title) Then
				Me.m_Title = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_FileName) Then
				Me.m_FileName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ContentType) Then
				Me.m_ContentType = Nothing
			End If
		End Sub
		''' <summary>
		''' Restores String.Empty after serialization, so the live object holds no Nothing strings.
		''' A Title that was "   " is now "", not its original spaces. The fields are written
		''' directly, bypassing SetFieldValue.
		''' </summary>
		<OnSerialized()> _
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Title Is Nothing Then
				Me.m_Title = String.Empty
			End If
			If m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If m_ContentType Is Nothing Then
				Me.m_ContentType = String.Empty
			End If
		End Sub
		''' <summary>
		''' Members that were left out of the payload arrive as Nothing, so after deserialization
		''' these three strings are String.Empty rather than Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Title Is Nothing Then
				Me.m_Title = String.Empty
			End If
			If m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If m_ContentType Is Nothing Then
				Me.m_ContentType = String.Empty
			End If
		End Sub

#End Region
#End Region

	End Class
End Namespace
