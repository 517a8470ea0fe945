Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
	''' <summary>
	''' This class is used to hold the generated APlus Report file and essential information to register and track the file
	''' </summary>
	Partial Public Class APlusReportFile
		Inherits InsObject

		''' <summary>
		''' This is the entire content of the generated APlus Report
		''' </summary>
		<DataMember(Name:="Buffer", EmitDefaultValue:=False)>
		Private m_Buffer As String = String.Empty

		''' <summary>
		''' This is the total record count contained in the generated file
		''' </summary>
		<DataMember(Name:="RecordCount", EmitDefaultValue:=False)>
		Private m_RecordCount As Integer = 0

		Public Property Buffer() As String
			Get
				Return m_Buffer
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Buffer, value, "Buffer", True)
			End Set
		End Property

		Public Property RecordCount() As Integer
			Get
				Return m_RecordCount
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_RecordCount, value, "RecordCount", True)
			End Set
		End Property

		''' <summary>
		''' Blank or whitespace-only content is set to Nothing so that EmitDefaultValue:=False
		''' leaves Buffer out of the payload.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Buffer) Then m_Buffer = Nothing
		End Sub

		''' <summary>
		''' Puts an empty string back after writing, so a Buffer that held only spaces is empty from
		''' here on.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Buffer Is Nothing Then m_Buffer = String.Empty
		End Sub

		''' <summary>
		''' An absent Buffer arrives as Nothing, so this keeps the getter returning a string.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Buffer Is Nothing Then m_Buffer = String.Empty
		End Sub

	End Class
End Namespace
