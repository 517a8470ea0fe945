' Data contract carrying one file name string. Serializer callbacks send a blank name as an
' omitted member and restore it to String.Empty afterwards.
Imports System.Runtime.Serialization

Namespace ClaimsService.ProcessISOClaimSearchErrorFile
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' The String.Empty initializer runs only on construction; a deserialized instance skips
		''' it, which is why OnDeserializedMethod sets the value again.
		''' </summary>
		<DataMember(Name := "FileName", EmitDefaultValue := False)>
		Private m_FileName As String = String.Empty

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(ByVal value As String)
				m_FileName = value
			End Set
		End Property

		#End Region ' Data Properties

		#Region " Data Serialization "

		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			' A name that is empty or only whitespace becomes Nothing, so it is dropped from the
			' message.
			If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
		End Sub

		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			' An omitted name arrives as Nothing; this gives receivers String.Empty instead.
			If m_FileName Is Nothing Then m_FileName = String.Empty
		End Sub

		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			' This undoes the blanking on the sender, so a name of "  " reads as String.Empty
			' after sending.
			If m_FileName Is Nothing Then m_FileName = String.Empty
		End Sub

		#End Region ' Data Serialization

    End Class
End Namespace
