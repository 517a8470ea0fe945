' Returns the requested ClaimControlPropertyAppraisal object together with a success flag.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlPropertyAppraisal
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Left as Nothing, this member is not written and the getter hands back Nothing; no empty
		''' object is created.
		''' </summary>
		<DataMember(Name:="ClaimControlPropertyAppraisal", EmitDefaultValue:=False)> Private m_ClaimControlPropertyAppraisal As Common.Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal

		''' <summary>
		''' Success is sent only when True; an absent element deserializes to False, so a failed
		''' load and an omitted flag read the same.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

		''' <summary>
		''' Gets or sets the ClaimControlPropertyAppraisal data.
		''' </summary>
		Public Property ClaimControlPropertyAppraisal() As Common.Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal
			Get
				Return m_ClaimControlPropertyAppraisal
			End Get
			Set(ByVal value As Common.Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal)
				m_ClaimControlPropertyAppraisal = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets if the data was successfully retrieved
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class
End Namespace
