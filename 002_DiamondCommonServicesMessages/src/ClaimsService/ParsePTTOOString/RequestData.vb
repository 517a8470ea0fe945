' Request payload for ParsePTTOOString carrying one PTTOO string, normalized around serialization
' so blank text is not sent.
Imports System.Runtime.Serialization

Namespace ClaimsService.ParsePTTOOString
<DataContract>
Public Class RequestData
    Inherits RequestDataBase

	<DataMember(Name:="PTTOO", emitDefaultValue:=false)> 
	Private m_PTTOO As String

	Public Property PTTOO() As String
		Get
			Return m_PTTOO
		End Get
		Set(value As String)
			m_PTTOO = value
		End Set
	End Property

	<OnSerializing()> _
	Friend Sub OnSerializingMethod(context As StreamingContext)
		' Blank or whitespace-only text becomes Nothing and is omitted; afterwards, and after
		' reading, Nothing becomes an empty string. A value of two spaces therefore ends up empty
		' on both sides.
		If String.IsNullOrWhiteSpace(m_PTTOO) Then m_PTTOO = Nothing
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(context As StreamingContext)
		If m_PTTOO Is Nothing Then m_PTTOO = String.Empty
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(context As StreamingContext)
		If m_PTTOO Is Nothing Then m_PTTOO = String.Empty
	End Sub

End Class
End Namespace
