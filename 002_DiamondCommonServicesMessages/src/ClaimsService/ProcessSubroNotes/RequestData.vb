' Carries the file name for ProcessSubroNotes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects

Namespace ClaimsService.ProcessSubroNotes
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name is lowercase fileName, matching the property, and a Nothing value is
		''' omitted.
		''' </summary>
		<DataMember(Name:="fileName", EmitDefaultValue:=False)> _
		Private m_fileName As String
		Public Property fileName() As String
			Get
				Return m_fileName
			End Get
			Set(ByVal value As String)
				m_fileName = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

	End Class
End Namespace
