' Sends a claim number to GetUpdatedClaimNumber. The hooks turn a blank number into Nothing for
' the wire, then back into String.Empty afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetUpdatedClaimNumber
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
		Private m_ClaimNumber As String = Nothing

		Public Property ClaimNumber() As String
			Get
				Return m_ClaimNumber
			End Get
			Set(ByVal value As String)
				m_ClaimNumber = value
			End Set
		End Property

		''' <summary>
		''' Empty or whitespace-only text becomes Nothing, which EmitDefaultValue then drops. For
		''' example, "   " is not sent at all.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Called during serialization, before the object's field values are serialized. 
			If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
				m_ClaimNumber = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing, so the sender's field ends as String.Empty rather than its original
		''' whitespace.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ClaimNumber Is Nothing Then
				m_ClaimNumber = String.Empty
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ClaimNumber Is Nothing Then
				m_ClaimNumber = String.Empty
			End If
		End Sub



	End Class

	<MessageContract(WrapperName:="GetUpdatedClaimNumber.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class


End Namespace
