' A lightweight summary of a library document that carries only its category id, document id, size
' and title, without the file bytes, file name or content type of Document. It derives from
' InsObject rather than InsTableObject and has no DataTable attribute, although its DataField
' names match the columns used by Document.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Portal.Library
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Libary/")> _
	Public Class DocumentInfo
		Inherits InsObject

#Region " Member Declarations "

		<DataField("documentcategory_id")> _
		<DataMember(Name:="CategoryId", EmitDefaultValue:=False)> _
		Protected m_CategoryId As Integer

		<DataField("document_id")> _
		<DataMember(Name:="DocumentId", EmitDefaultValue:=False)> _
		Protected m_DocumentId As Integer

		<DataField("file_size")> _
		<DataMember(Name:="Size", EmitDefaultValue:=False)> _
		Protected m_Size As Decimal

		<DataField("title")> _
		<DataMember(Name:="Title", EmitDefaultValue:=False)> _
		Protected m_Title As String

#End Region

#Region " Property Declarations "

		Public Property CategoryId() As Integer
			Get
				Return Me.m_CategoryId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Me.m_CategoryId, value, "CategoryId", True)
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

		''' <summary>
		''' Reads the same file_size column as Document.FileSize but is serialized under the name
		''' "Size".
		''' </summary>
		Public Property Size() As Decimal
			Get
				Return Me.m_Size
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Me.m_Size, value, "Size", True)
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

#End Region

#Region " Methods "

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Copies four values from the given Document and then calls ResetIsChanged, so any change
		''' state the four setter calls record is cleared last. Passing Nothing raises a
		''' NullReferenceException at the first property read.
		''' </summary>
		Public Sub New(ByVal document As Document)
			Me.New()
			Me.CategoryId = document.DocumentCategoryId
			Me.DocumentId = document.DocumentId
			Me.Size = document.FileSize
			Me.Title = document.Title
			Me.ResetIsChanged()
		End Sub

		''' <summary>
		''' Unlike Document.ToString, this adds no "(new)" or "(changed)" suffix.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("Category Id: {0}, Document Id: {1}, Title: {2}", _
				CategoryId.ToString, _
				DocumentId.ToString, _
				Title)
		End Function

#End Region

	End Class
End Namespace
