' Defines the messages for LoadClaimControlVehicleAIs. The request names a vehicle by claim
' control id and vehicle number. The response returns a collection of ClaimControlVehicleAI items
' and a Success flag. The Claims namespace import lets the response refer to
' ClaimControl.ClaimControlVehicleAI without a longer prefix. The serializer writes the private
' fields under their Name values and drops any member at its default. It also runs the empty
' OnSerializing, OnSerialized and OnDeserialized hooks of the response around each transfer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlVehicleAIs

	<DataContract()>
	Public Class RequestData
        Inherits RequestDataBase


		''' <summary>
		''' A claim control id of zero is omitted from the request, so the service reads zero for
		''' both an explicit zero and a missing id.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
		Private m_ClaimControlId As Integer

		''' <summary>
		''' ClaimControl Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlId() As Integer
			Get
				Return Me.m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlId = value
			End Set
		End Property


		''' <summary>
		''' A vehicle number of zero cannot be told apart from a missing one on the receiving side.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleNum")>
		Private m_ClaimControlVehicleNum As Integer

		''' <summary>
		''' ClaimControlVehicle Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlVehicleNum() As Integer
			Get
				Return Me.m_ClaimControlVehicleNum
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlVehicleNum = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(ClaimControl.ClaimControlVehicleAI))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The getter returns whatever the field holds. If the collection was Nothing when sent, it
		''' is omitted and is still Nothing after deserialization.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleAIs")>
		Private m_ClaimControlVehicleAIs As InsCollection(Of ClaimControl.ClaimControlVehicleAI)

		''' <summary>
		''' ClaimControlVehicleAIs
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlVehicleAIs() As InsCollection(Of ClaimControl.ClaimControlVehicleAI)
			Get
				Return Me.m_ClaimControlVehicleAIs
			End Get
			Set(ByVal value As InsCollection(Of ClaimControl.ClaimControlVehicleAI))
				Me.m_ClaimControlVehicleAIs = value
			End Set
		End Property

		''' <summary>
		''' Only a True value is written. Both an explicit False and an unset flag arrive as False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Success")>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property
		''' <summary>
		''' Called before object is serialized
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after objectserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after deserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

	<MessageContract(WrapperName:="LoadClaimControlVehicleAIs.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The wrapper name LoadClaimControlVehicleAIs.Response must match the one the client expects
	''' for this operation.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlVehicleAIs.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
