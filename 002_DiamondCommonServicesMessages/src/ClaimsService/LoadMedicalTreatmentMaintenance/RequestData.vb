' Selects one claimant's treatments by claim control id and claimant number, in the same shape as
' the list request.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadMedicalTreatmentMaintenance
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A zero id is the default and is omitted from the serialized message.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Integer

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNum = value
			End Set
		End Property
	End Class
End Namespace
