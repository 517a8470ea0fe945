' Message contracts for loading claim-control aircraft AIs. RequestData carries a claim control id
' and an aircraft number. ResponseData returns an InsCollection of ClaimControlAircraftAI and a
' Success flag. Request and Response wrap these payloads under the named wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimControlAircraftAIs

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name comes from the DataMember Name, not the field name. The private field can
		''' be renamed, but this string must stay as it is. With EmitDefaultValue off, an id of 0 is
		''' left out and reads back as 0.
		''' </summary>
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

	<DataContract()> _
	<KnownType(GetType(ClaimControlAircraftAI))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimControlAircraftAIs", EmitDefaultValue:=False)> _
		Private m_ClaimControlAircraftAIs As InsCollection(Of ClaimControlAircraftAI)

		''' <summary>
		''' Only True is written, so a client cannot tell a False Success from a missing element.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property ClaimControlAircraftAIs() As InsCollection(Of ClaimControlAircraftAI)
			Get
				Return m_ClaimControlAircraftAIs
			End Get
			Set(value As InsCollection(Of ClaimControlAircraftAI))
				m_ClaimControlAircraftAIs = value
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

		''' <summary>
		''' These hooks are empty, but the serializer calls them around every write and after every
		''' read. Any logic added here runs for each message.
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

	<MessageContract(WrapperName:="LoadClaimControlAircraftAIs.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadClaimControlAircraftAIs.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
