' Defines the messages for processing an EFT return file: the request carries the file's text and
' its file name, and the response is empty. The request's serialization hooks normalize both
' strings. Blank values are dropped from the wire, and once either serialization or
' deserialization finishes, any Nothing becomes an empty string, so code on both sides sees
' strings rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.ProcessEFTReturnFile
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="EFTReturnFileContents", EmitDefaultValue:=False)>
		Private m_EFTReturnFileContents As String

		<DataMember(Name:="EftReturnFileName", EmitDefaultValue:=False)>
		Private m_EftReturnFileName As String

		Public Property EFTReturnFileContents() As String
			Get
				Return m_EFTReturnFileContents
			End Get
			Set(ByVal value As String)
				m_EFTReturnFileContents = value
			End Set
		End Property

		Public Property EftReturnFileName() As String
			Get
				Return m_EftReturnFileName
			End Get
			Set(ByVal value As String)
				m_EftReturnFileName = value
			End Set
		End Property
#Region "Service Serializable"
#Region "OnSerializing"
		''' <summary>
		''' Runs before writing. A null, empty or whitespace-only value, such as three spaces, is
		''' set to Nothing, and because EmitDefaultValue is off, that member is then not written.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_EFTReturnFileContents) Then m_EFTReturnFileContents = Nothing
			If String.IsNullOrWhiteSpace(m_EftReturnFileName) Then m_EftReturnFileName = Nothing
		End Sub

#End Region
#Region "OnSerialized"
		''' <summary>
		''' Runs after writing and puts an empty string back in place of Nothing. A value of three
		''' spaces therefore ends up on the sender as an empty string, not its original text.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_EFTReturnFileContents Is Nothing Then m_EFTReturnFileContents = String.Empty
			If m_EftReturnFileName Is Nothing Then m_EftReturnFileName = String.Empty
		End Sub

#End Region
#Region "OnDeserialized"
		''' <summary>
		''' A member absent from the message stays Nothing after reading, and this hook replaces it
		''' with an empty string.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_EFTReturnFileContents Is Nothing Then m_EFTReturnFileContents = String.Empty
			If m_EftReturnFileName Is Nothing Then m_EftReturnFileName = String.Empty
		End Sub

#End Region
#End Region

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class
	<MessageContract(WrapperName:="ProcessEFTReturnFile.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="ProcessEFTReturnFile.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
