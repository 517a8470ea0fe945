' Returns a Success flag from ChangeCloseIssueType inside the operation's response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ChangeCloseIssueType

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is the Boolean default, so a False result is not written, and the receiver still
		''' reads False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean = Nothing

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="ChangeCloseIssueType.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
