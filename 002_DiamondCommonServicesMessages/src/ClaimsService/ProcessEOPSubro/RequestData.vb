' Carries an end date and a function name for the ProcessEOPSubro call.
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects

Namespace ClaimsService.ProcessEOPSubro
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Uses InsDateTime rather than DateTime. It has no initializer, so an unset value is
		''' omitted when serialized.
		''' </summary>
		<DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
		Private m_EndDate As Objects.InsDateTime
		Public Property EndDate() As Objects.InsDateTime
			Get
				Return m_EndDate
			End Get
			Set(ByVal value As Objects.InsDateTime)
				m_EndDate = value
			End Set
		End Property

		''' <summary>
		''' A Nothing function name is left out of the message.
		''' </summary>
		<DataMember(Name:="FunctionName", EmitDefaultValue:=False)> _
		Private m_FunctionName As String
		Public Property FunctionName() As String
			Get
				Return m_FunctionName
			End Get
			Set(ByVal value As String)
				m_FunctionName = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

	End Class
End Namespace
