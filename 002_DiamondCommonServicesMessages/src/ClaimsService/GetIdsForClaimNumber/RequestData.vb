' Data contract carrying one claim number string. Three serializer callbacks make a blank value
' travel as an omitted member and reappear as String.Empty on both sides.
Imports System.Runtime.Serialization

Namespace ClaimsService.GetIdsForClaimNumber
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		<DataMember(Name := "ClaimNumber", EmitDefaultValue := False)> Private m_ClaimNumber As String

		#End Region ' Data Members

		#Region " Data Properties "

		'''<summary>
		'''Gets or sets the claim number.
		'''</summary>
		'''<value></value>
		Public Property ClaimNumber() As String
			Get
				Return m_ClaimNumber
			End Get
			Set(ByVal value As String)
				m_ClaimNumber= value
			End Set
		End Property

		#End Region ' Data Properties

		#Region " Data Serialization "

		''' <summary>
		''' A whitespace or empty value becomes Nothing, so EmitDefaultValue False drops it; for
		''' example, "  " is not sent at all.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
		End Sub

		''' <summary>
		''' DataContractSerializer runs no constructor, so an omitted member arrives as Nothing;
		''' this turns it into String.Empty.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			' This restores the sender's field after the blanking above, so a sent "  " reads back
			' locally as String.Empty.
			If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
		End Sub

		#End Region ' Data Serialization

	End Class
End Namespace
