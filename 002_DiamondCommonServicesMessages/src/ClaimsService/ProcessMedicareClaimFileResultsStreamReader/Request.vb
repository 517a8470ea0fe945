' Carries a StreamReader for ProcessMedicareClaimFileResultsStreamReader under the member name
' "FileName". Hooks swap a Nothing reader for StreamReader.Null before and after serialization and
' after deserialization.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareClaimFileResultsStreamReader
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Private m_StreamReader As StreamReader = IO.StreamReader.Null

		Public Property StreamReader() As StreamReader
			Get
				Return m_StreamReader
			End Get
			Set(ByVal value As StreamReader)
				m_StreamReader = value
			End Set
		End Property

		''' <summary>
		''' Setting StreamReader to Nothing is allowed, and this hook replaces the Nothing before
		''' the serializer reads the field.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Called during serialization, before the object's field values are serialized. 
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

		''' <summary>
		''' Field initializers are skipped during deserialization, so this hook restores
		''' StreamReader.Null when the member was absent.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="ProcessMedicareClaimFileResultsStreamReader.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class


End Namespace
