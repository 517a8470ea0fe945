' Message contracts for loading all appraisals of one aircraft on a claim control. The request
' holds a claim control id and an aircraft number. The response returns an InsCollection of
' ClaimControlAircraftAppraisal and a Success flag, and each payload sits inside its named message
' wrapper.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimControlAircraftAppraisals

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
		Private m_ClaimControlAircraftNum As Integer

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
	End Class

	''' <summary>
	''' KnownType registers ClaimControlAircraftAppraisal with the serializer for the items of the
	''' collection below.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(ClaimControlAircraftAppraisal))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimControlAircraftAppraisals", EmitDefaultValue:=False)> _
		Private m_ClaimControlAircraftAppraisals As InsCollection(Of ClaimControlAircraftAppraisal)

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' The collection is returned as stored, with no lazy creation. If the service leaves it
		''' Nothing, the element is not written and the client reads Nothing rather than an empty
		''' list.
		''' </summary>
		Public Property ClaimControlAircraftAppraisals() As InsCollection(Of ClaimControlAircraftAppraisal)
			Get
				Return m_ClaimControlAircraftAppraisals
			End Get
			Set(value As InsCollection(Of ClaimControlAircraftAppraisal))
				m_ClaimControlAircraftAppraisals = value
			End Set
		End Property

		''' <summary>
		''' Only True is written, so a client reading False cannot tell failure from a missing
		''' element.
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' These hooks are empty. The serializer calls them on every write and read, so they add no
		''' behavior now.
		''' </summary>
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

	<MessageContract(WrapperName:="LoadClaimControlAircraftAppraisals.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadClaimControlAircraftAppraisals.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
