Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessSubroNotesStreamReader
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		Private m_StreamReader As StreamReader = IO.StreamReader.Null

		''' <summary>
		''' The reader cannot be serialized, so its text is sent in its place, under the name "FileName".
		''' Renaming either side alone breaks the contract.
		''' </summary>
		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Private m_StreamText As String

		Public Property StreamReader() As StreamReader
			Get
				Return m_StreamReader
			End Get
			Set(ByVal value As StreamReader)
				m_StreamReader = value
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Called during serialization, before the object's field values are serialized. 
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
			m_StreamText = m_StreamReader.ReadToEnd()
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

		''' <summary>
		''' Deserialization skips the initializer above: the text received is read through a new reader,
		''' and an absent member is replaced here with StreamReader.Null.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_StreamText IsNot Nothing Then
				m_StreamReader = New StreamReader(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(m_StreamText)))
			End If
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="ProcessSubroNotesStreamReader.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
