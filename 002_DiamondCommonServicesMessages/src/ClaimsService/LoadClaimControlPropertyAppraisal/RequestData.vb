' Identifies one property appraisal on a claim control by three integer keys for the
' LoadClaimControlPropertyAppraisal call.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlPropertyAppraisal
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each key here is omitted from the message when it is 0 and read back as 0 when absent,
		''' so a receiver cannot tell an unset key from an explicit 0.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> Private m_ClaimControlPropertyNum As Integer

		''' <summary>
		''' The setters do no range checks; any integer, including a negative one, is passed through
		''' unchanged.
		''' </summary>
		<DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)> Private m_ClaimAppraisalNum As Integer

		''' <summary>
		''' Gets or sets the ClaimControlId value.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimControlPropertyNum value.
		''' </summary>
		Public Property ClaimControlPropertyNum() As Integer
			Get
				Return m_ClaimControlPropertyNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlPropertyNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimAppraisalNum value.
		''' </summary>
		Public Property ClaimAppraisalNum() As Integer
			Get
				Return m_ClaimAppraisalNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimAppraisalNum = value
			End Set
		End Property
	End Class
End Namespace
