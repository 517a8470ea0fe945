' Carries a claim control id and a close issue type id for ChangeCloseIssueType. Request wraps
' both ids in a message contract named for the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ChangeCloseIssueType
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Integer = Nothing is 0, and EmitDefaultValue is off, so an id of 0 is left out of the
		''' message and is read back as 0.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer = Nothing
		<DataMember(Name:="ClaimCloseIssueTypeId", EmitDefaultValue:=False)> _
		Private m_ClaimCloseIssueTypeId As Integer = Nothing

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property ClaimCloseIssueTypeId() As Integer
			Get
				Return m_ClaimCloseIssueTypeId
			End Get
			Set(ByVal value As Integer)
				m_ClaimCloseIssueTypeId = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="ChangeCloseIssueType.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class


End Namespace
