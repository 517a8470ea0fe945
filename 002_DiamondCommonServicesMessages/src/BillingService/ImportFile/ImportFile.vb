Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.ImportFile

	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Private m_FileName As String

		''' <summary>
		''' The whole file travels inside the message as one byte array rather than as a stream.
		''' </summary>
		<DataMember(Name:="FileByte", EmitDefaultValue:=False)> _
		Private m_FileByte As Byte()

		Public Sub New()
		End Sub

		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(ByVal value As String)
				m_FileName = value
			End Set
		End Property

		Public Property FileByte() As Byte()
			Get
				Return m_FileByte
			End Get
			Set(ByVal value As Byte())
				m_FileByte = value
			End Set
		End Property

		''' <summary>
		''' Runs just before writing. With EmitDefaultValue False, clearing an empty or
		''' whitespace-only name to Nothing makes the element be omitted instead of sent.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' .net 4.0 has a bug with DataContractSerializer.Serialize, you must define the DataMember
			' as being Nothing instead of String.Empty in this hook so that it will not crash
			If String.IsNullOrWhiteSpace(m_FileName) Then
				m_FileName = Nothing
			End If

		End Sub

		''' <summary>
		''' Runs after writing to restore the sender's object. A whitespace-only name does not come
		''' back; it is left as String.Empty.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' .net 4.0 has a bug with DataContractSerializer.Serialize, you must define the DataMember
			' as being String.Empty instead of Nothing immediately after the Serialization to preserve the 
			' intended behavior of the member being String.Empty

			If IsNothing(m_FileName) Then
				m_FileName = String.Empty
			End If

		End Sub

		''' <summary>
		''' A missing FileName element leaves the field Nothing, because deserialization skips
		''' initializers. After reading, FileName is never Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If IsNothing(m_FileName) Then
				m_FileName = String.Empty
			End If


		End Sub

	End Class

	<DataContract()> _
   Public Class ResponseData

		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="ImportFile.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ImportFile.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
