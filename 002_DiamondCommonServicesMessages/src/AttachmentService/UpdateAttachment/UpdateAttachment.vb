' Defines the messages for updating an attachment. The request carries its AttachmentId, file
' bytes, file name, description, privacy flag, type id and user category links, and the response
' carries a Success flag. RequestData normalizes FileName and Description around serialization.
' Blank values are left off the wire, and Nothing becomes an empty string after a send or a
' receive.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.UpdateAttachment
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> _
		Private m_AttachmentId As Integer
		''' <summary>
		''' The file bytes go into the message as given, serialized as one Base64 element, and a
		''' Nothing array is omitted.
		''' </summary>
		<DataMember(Name:="AttachmentData", EmitDefaultValue:=False)> _
		Private m_AttachmentData As Byte()
		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Private m_FileName As String
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String
		<DataMember(Name:="IsPrivate", EmitDefaultValue:=False)> _
		Private m_IsPrivate As Integer
		<DataMember(EmitDefaultValue:=False, Name:="AttachmentTypeId")> _
		Private m_AttachmentTypeId As Integer

		<DataMember(EmitDefaultValue:=False, Name:="AttachmentUserCategoryLinks")> _
		Private m_AttachmentUserCategoryLinks As InsCollection(Of AttachmentUserCategoryLink)

		Public Property AttachmentId() As Integer
			Get
				Return m_AttachmentId
			End Get
			Set(ByVal value As Integer)
				m_AttachmentId = value
			End Set
		End Property

		Public Property AttachmentData() As Byte()
			Get
				Return m_AttachmentData
			End Get
			Set(ByVal value As Byte())
				m_AttachmentData = value
			End Set
		End Property
		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(ByVal value As String)
				m_FileName = value
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				m_Description = value
			End Set
		End Property
		''' <summary>
		''' The flag is stored in an Integer. Through VB conversion, True becomes -1 and False
		''' becomes 0, and any nonzero stored value reads as True. A False value is therefore not
		''' sent.
		''' </summary>
		Public Property IsPrivate() As Boolean
			Get
				Return m_IsPrivate
			End Get
			Set(ByVal value As Boolean)
				m_IsPrivate = value
			End Set
		End Property
		Public Property AttachmentTypeId() As Integer
			Get
				Return m_AttachmentTypeId
			End Get
			Set(ByVal value As Integer)
				m_AttachmentTypeId = value
			End Set
		End Property

		''' <summary>
		''' The getter creates an empty collection whenever the field is Nothing, so assigning
		''' Nothing only lasts until the next read. Once created, an empty collection is sent rather
		''' than omitted.
		''' </summary>
		Public Property AttachmentUserCategoryLinks() As InsCollection(Of AttachmentUserCategoryLink)
			Get
				If m_AttachmentUserCategoryLinks Is Nothing Then
					m_AttachmentUserCategoryLinks = New InsCollection(Of AttachmentUserCategoryLink)
				End If
				Return m_AttachmentUserCategoryLinks
			End Get
			Set(ByVal value As InsCollection(Of AttachmentUserCategoryLink))
				m_AttachmentUserCategoryLinks = value
			End Set
		End Property

		''' <summary>
		''' For example, a Description of "   " becomes Nothing and is left out of the payload.
		''' OnSerializedMethod then sets it to "", so the original whitespace is not restored.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		''' <summary>
		''' An incoming message without FileName or Description leaves those fields Nothing, and
		''' this method turns them into empty strings.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub
	End Class
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class
	<MessageContract(WrapperName:="UpdateAttachment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="UpdateAttachment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
