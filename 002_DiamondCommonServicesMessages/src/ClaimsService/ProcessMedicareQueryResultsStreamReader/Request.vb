' Carries a StreamReader for ProcessMedicareQueryResultsStreamReader under the wire name
' "FileName". Its three hooks put StreamReader.Null in place of Nothing around both serialization
' and deserialization.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareQueryResultsStreamReader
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
		''' The check runs before writing, so the serializer is handed a reader rather than Nothing.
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
		''' A deserialized object skips the field initializer, so without this hook an absent member
		''' would leave the property returning Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="ProcessMedicareQueryResultsStreamReader.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class


End Namespace
