' Message contracts for loading one aircraft appraisal on a claim control. The request holds three
' integer keys. The response returns a single ClaimControlAircraftAppraisal and a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimControlAircraftAppraisal

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
		Private m_ClaimControlAircraftNum As Integer

		''' <summary>
		''' This is sent next to the two aircraft keys. Like them, a value of 0 is left out of the
		''' message and arrives as 0.
		''' </summary>
		<DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)> _
		Private m_ClaimAppraisalNum As Integer

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property ClaimControlAircraftNum() As Integer
			Get
				Return m_ClaimControlAircraftNum
			End Get
			Set(value As Integer)
				m_ClaimControlAircraftNum = value
			End Set
		End Property

		Public Property ClaimAppraisalNum() As Integer
			Get
				Return m_ClaimAppraisalNum
			End Get
			Set(value As Integer)
				m_ClaimAppraisalNum = value
			End Set
		End Property
	End Class

	''' <summary>
	''' There is no KnownType here, so the serializer only handles the appraisal as its declared
	''' member type.
	''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The getter has no lazy default. A Nothing appraisal is not written and arrives as
		''' Nothing, so callers must check it before use.
		''' </summary>
		<DataMember(Name:="ClaimControlAircraftAppraisal", EmitDefaultValue:=False)> _
		Private m_ClaimControlAircraftAppraisal As ClaimControlAircraftAppraisal

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property ClaimControlAircraftAppraisal() As ClaimControlAircraftAppraisal
			Get
				Return m_ClaimControlAircraftAppraisal
			End Get
			Set(value As ClaimControlAircraftAppraisal)
				m_ClaimControlAircraftAppraisal = value
			End Set
		End Property

		''' <summary>
		''' Success is written only when True, so False and a missing element read the same.
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadClaimControlAircraftAppraisal.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadClaimControlAircraftAppraisal.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class


End Namespace
