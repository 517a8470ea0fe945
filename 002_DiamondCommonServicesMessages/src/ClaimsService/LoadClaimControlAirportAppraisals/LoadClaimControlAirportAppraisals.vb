' Response payload and message wrappers for loading airport appraisals on a claim control. The
' response carries an InsCollection of ClaimControlAirportAppraisal and a Success flag. Request
' uses the generic RequestBase with RequestData as its payload type.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimControlAirportAppraisals

	<DataContract()> _
	<KnownType(GetType(ClaimControlAirportAppraisal))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimControlAirportAppraisals", EmitDefaultValue:=False)> _
		Private m_ClaimControlAirportAppraisals As InsCollection(Of ClaimControlAirportAppraisal)

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' The getter has no fallback. A Nothing collection is not written and arrives as Nothing,
		''' while an empty collection is written and arrives empty.
		''' </summary>
		Public Property ClaimControlAirportAppraisals() As InsCollection(Of ClaimControlAirportAppraisal)
			Get
				Return m_ClaimControlAirportAppraisals
			End Get
			Set(value As InsCollection(Of ClaimControlAirportAppraisal))
				m_ClaimControlAirportAppraisals = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class

	''' <summary>
	''' WrapperName sets the name of the wrapping element of the message body. Changing it changes
	''' the message shape that every client sees.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlAirportAppraisals.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadClaimControlAirportAppraisals.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
