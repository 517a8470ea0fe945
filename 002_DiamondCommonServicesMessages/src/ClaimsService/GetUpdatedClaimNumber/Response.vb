' Returns the updated claim number and a Success flag from GetUpdatedClaimNumber. The ClaimNumber
' hooks match the request's, so a blank number is left off the wire and becomes String.Empty on
' both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetUpdatedClaimNumber

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
		Private m_ClaimNumber As String = Nothing
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean = Nothing

		Public Property ClaimNumber() As String
			Get
				Return m_ClaimNumber
			End Get
			Set(ByVal value As String)
				m_ClaimNumber = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Whitespace counts as blank here: both " " and "" are set to Nothing before the fields
		''' are written.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Called during serialization, before the object's field values are serialized. 
			If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
				m_ClaimNumber = Nothing
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ClaimNumber Is Nothing Then
				m_ClaimNumber = String.Empty
			End If
		End Sub

		''' <summary>
		''' An omitted member leaves the field Nothing after reading, and this hook replaces it with
		''' String.Empty. For example, a reply with no ClaimNumber element reads as "".
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ClaimNumber Is Nothing Then
				m_ClaimNumber = String.Empty
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="GetUpdatedClaimNumber.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
