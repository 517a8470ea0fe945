' Defines two data contracts for documents. DocumentItem is the full record, including the file
' bytes. DocumentItemList is a lighter record with a content type id and no file data. Both map
' fields to columns through DataFieldAttribute. Both use the same hook pattern: blank strings
' become Nothing before serializing so they are left out, and Nothing is turned back into an empty
' string after serializing and after deserializing. DocumentItem's fields are Protected and so
' visible to subclasses, while DocumentItemList keeps its fields Private.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace DocumentService

    <DataContract()>
    Public Class DocumentItem
        Inherits Objects.InsObject

        <DataFieldAttribute("document_id")>
        <DataMember(Name:="DocumentId", EmitDefaultValue:=False)>
        Protected m_DocumentId As Integer

        <DataFieldAttribute("documentcategory_id")>
        <DataMember(Name:="DocumentCategoryId", EmitDefaultValue:=False)>
        Protected m_DocumentCategoryId As Integer

        <DataFieldAttribute("title")>
        <DataMember(Name:="Title", EmitDefaultValue:=False)>
        Protected m_Title As String

        <DataFieldAttribute("file_name")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

        ''' <summary>
        ''' Stored as a Decimal here but as an Integer in DocumentItemList, even though both map to
        ''' the same file_size column.
        ''' </summary>
        <DataFieldAttribute("file_size")>
        <DataMember(Name:="FileSize", EmitDefaultValue:=False)>
        Protected m_FileSize As Decimal

        ''' <summary>
        ''' The whole file content travels inline as a byte array. When it is Nothing, the element
        ''' is omitted entirely.
        ''' </summary>
        <DataFieldAttribute("file_data")>
        <DataMember(Name:="FileData", EmitDefaultValue:=False)>
        Protected m_FileData() As Byte

        ''' <summary>
        ''' ContentType is a free-text string here, while the list record carries a numeric
        ''' contenttype_id instead.
        ''' </summary>
        <DataFieldAttribute("content_type")>
        <DataMember(Name:="ContentType", EmitDefaultValue:=False)>
        Protected m_ContentType As String

        ''' <summary>
        ''' An inactive document (False) is not written, and it reads back as False when the element
        ''' is missing.
        ''' </summary>
        <DataFieldAttribute("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        ''' <summary>
        ''' Each of the three dates is omitted while it equals Date.MinValue, and it deserializes to
        ''' Date.MinValue when absent.
        ''' </summary>
        <DataFieldAttribute("added_date")>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
        Protected m_AddedDate As Date

        <DataFieldAttribute("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date

        <DataFieldAttribute("date_uploaded")>
        <DataMember(Name:="UploadDate", EmitDefaultValue:=False)>
        Protected m_UploadDate As Date


        Public Property DocumentId As Integer
            Get
                Return m_DocumentId
            End Get
            Set(ByVal value As Integer)
                m_DocumentId = value
            End Set
        End Property

        Public Property DocumentCategoryId As Integer
            Get
                Return m_DocumentCategoryId
            End Get
            Set(ByVal value As Integer)
                m_DocumentCategoryId = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property

        Public Property FileSize As Decimal
            Get
                Return m_FileSize
            End Get
            Set(ByVal value As Decimal)
                m_FileSize = value
            End Set
        End Property

        Public Property FileData As Byte()
            Get
                Return m_FileData
            End Get
            Set(ByVal value As Byte())
                m_FileData = value
            End Set
        End Property

        Public Property ContentType As String
            Get
                Return m_ContentType
            End Get
            Set(ByVal value As String)
                m_ContentType = value
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
        End Property

        Public Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As Date)
                m_AddedDate = value
            End Set
        End Property

        Public Property LastModifiedDate As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                m_LastModifiedDate = value
            End Set
        End Property

        Public Property UploadDate As Date
            Get
                Return m_UploadDate
            End Get
            Set(ByVal value As Date)
                ' UploadDate is the only property of DocumentItem that goes through the inherited
                ' SetFieldValue. All the others assign their field directly.
                SetFieldValue(Of Date)(m_UploadDate, value, "UploadDate", True)
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text fields are cleared so that they are not written. For
            ' example, a Title of " " sends no Title element.
            If String.IsNullOrWhiteSpace(m_Title) Then m_Title = Nothing
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
            If String.IsNullOrWhiteSpace(m_ContentType) Then m_ContentType = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, the cleared fields are restored as empty strings, so callers never
            ' read Nothing from them. Any original whitespace is not kept.
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_ContentType Is Nothing Then m_ContentType = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Fields missing from the incoming XML arrive as Nothing and are normalised to empty
            ' strings here.
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_ContentType Is Nothing Then m_ContentType = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            ' The summary shows the category id, the document id and the title only. It leaves out
            ' the file data, which can be large.
            Return String.Format("Category Id: {0}, Document Id: {1}, Title: {2}", DocumentCategoryId.ToString, DocumentId.ToString, Title)
        End Function

    End Class

    ''' <summary>
    ''' Carries a document's metadata without its content bytes, so many records can be sent
    ''' together cheaply.
    ''' </summary>
    <DataContract()>
    Public Class DocumentItemList
        Inherits Objects.InsObject

        <DataFieldAttribute("document_id")>
        <DataMember(Name:="DocumentId", EmitDefaultValue:=False)>
        Private m_DocumentId As Integer

        <DataFieldAttribute("documentcategory_id")>
        <DataMember(Name:="DocumentCategoryId", EmitDefaultValue:=False)>
        Private m_DocumentCategoryId As Integer

        <DataFieldAttribute("title")>
        <DataMember(Name:="Title", EmitDefaultValue:=False)>
        Private m_Title As String

        <DataFieldAttribute("file_name")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Private m_FileName As String

        ''' <summary>
        ''' The size is stored as an Integer, but the FileSize property exposes it as a Decimal to
        ''' match DocumentItem.
        ''' </summary>
        <DataFieldAttribute("file_size")>
        <DataMember(Name:="FileSize", EmitDefaultValue:=False)>
        Private m_FileSize As Integer

        <DataFieldAttribute("contenttype_id")>
        <DataMember(Name:="ContentTypeId", EmitDefaultValue:=False)>
        Private m_ContentTypeId As Integer

        <DataFieldAttribute("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Private m_Active As Boolean

        <DataFieldAttribute("added_date")>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
        Private m_AddedDate As Date

        <DataFieldAttribute("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Private m_LastModifiedDate As Date


        Public Property DocumentId As Integer
            Get
                Return m_DocumentId
            End Get
            Set(ByVal value As Integer)
                m_DocumentId = value
            End Set
        End Property

        Public Property DocumentCategoryId As Integer
            Get
                Return m_DocumentCategoryId
            End Get
            Set(ByVal value As Integer)
                m_DocumentCategoryId = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property

        Public Property FileSize As Decimal
            Get
                ' Widening the Integer to Decimal is exact and never fails.
                Return CType(m_FileSize, Decimal)
            End Get
            Set(ByVal value As Decimal)
                ' Convert.ToInt32 rounds to the nearest whole number, with ties going to the even
                ' one: 10.5 stores 10 and 11.5 stores 12. A value outside the Int32 range throws
                ' an OverflowException.
                m_FileSize = Convert.ToInt32(value)
            End Set
        End Property

        Public Property ContentTypeId As Integer
            Get
                Return m_ContentTypeId
            End Get
            Set(ByVal value As Integer)
                m_ContentTypeId = value
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
        End Property

        Public Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As Date)
                m_AddedDate = value
            End Set
        End Property

        Public Property LastModifiedDate As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                m_LastModifiedDate = value
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Only Title and FileName are normalised here, because this record has no string
            ' content type.
            If String.IsNullOrWhiteSpace(m_Title) Then m_Title = Nothing
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub

    End Class

End Namespace
