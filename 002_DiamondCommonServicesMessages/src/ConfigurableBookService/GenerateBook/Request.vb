Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.GenerateBook

	''' <summary>
	''' Without a Name, the contract is named after the class, with a namespace taken from the CLR
	''' namespace. Renaming either one changes the wire contract.
	''' </summary>
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BookXml", EmitDefaultValue:=False)>
		Private m_BookXml As String

		''' <summary>
		''' A VersionId of 0 is not sent and reads back as 0.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)>
		Private m_VersionId As Integer

		Public Sub New()

		End Sub

#Region "Public Properties"
		Public Property BookXml As String
			Get
				Return m_BookXml
			End Get
			Set(ByVal value As String)
				m_BookXml = value
			End Set
		End Property
		Public Property VersionId As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				m_VersionId = value
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' The field is changed in place. After OnSerializedMethod, a whitespace-only BookXml holds
		''' String.Empty, not its former text.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well
			If (String.IsNullOrWhiteSpace(m_BookXml)) Then m_BookXml = Nothing
		End Sub

		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.
			If (m_BookXml Is Nothing) Then m_BookXml = String.Empty
		End Sub

		''' <summary>
		''' An absent BookXml arrives as String.Empty, so BookXml is never Nothing after
		''' deserialization.
		''' </summary>
		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_BookXml Is Nothing) Then m_BookXml = String.Empty
		End Sub

#End Region

	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is omitted, so a missing Success element means False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="BookXml", EmitDefaultValue:=False)>
		Private m_BookXml As String

#Region "Public Properties"
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
		Public Property BookXml As String
			Get
				Return m_BookXml
			End Get
			Set(ByVal value As String)
				m_BookXml = value
			End Set
		End Property

#End Region

#Region "Serialization"

		''' <summary>
		''' This is the same handling as the request. A whitespace-only BookXml is left out, then
		''' restored as String.Empty.
		''' </summary>
		<OnSerializing()>
		Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
			'To reduce xml fat during serialization we should use OnSerializing for making strings null if white spaces in them.
			'This will skip xmlelement from getting generated during serialization.
			'This is to reduce size of serialized clob and array as well
			If (String.IsNullOrWhiteSpace(m_BookXml)) Then m_BookXml = Nothing
		End Sub

		<OnSerialized()>
		Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
			'To avoid nullref exceptions over web require fields are set to string.empty if found null after serialization.
			If (m_BookXml Is Nothing) Then m_BookXml = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_BookXml Is Nothing) Then m_BookXml = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' The wrapper names form the operation's wire contract. Renaming them breaks existing clients.
	''' </summary>
	<MessageContract(WrapperName:="GenerateBook.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="GenerateBook.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
