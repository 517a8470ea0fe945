' Selects the medical treatments of one claimant within a claim, by claim control id and claimant
' number.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadMedicalTreatmentList
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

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

		''' <summary>
		''' Both ids are omitted when zero, so an unset value reads back as zero on the receiving
		''' side.
		''' </summary>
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
