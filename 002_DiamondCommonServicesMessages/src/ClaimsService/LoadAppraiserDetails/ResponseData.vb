Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAppraiserDetails
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Appraiser is omitted while it is Nothing and Success while it is False. A missing
		''' element therefore reads as Nothing or False respectively.
		''' </summary>
		<DataMember(Name:="Appraiser", EmitDefaultValue:=False)> Private m_Appraiser As Common.Objects.Claims.Appraisal.Appraiser

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

		''' <summary>
		''' Gets or sets the Appraiser data.
		''' </summary>
		Public Property Appraiser() As Common.Objects.Claims.Appraisal.Appraiser
			Get
				Return m_Appraiser
			End Get
			Set(ByVal value As Common.Objects.Claims.Appraisal.Appraiser)
				m_Appraiser = value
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
