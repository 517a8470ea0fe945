' Contracts for fetching the operator of one vehicle on a claim, addressed by claim control id and
' vehicle number and returning a ClaimEntity.
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadVehicleOperator
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer
		''' <summary>
		''' Together with the claim control id, this number picks the vehicle. A zero number is
		''' dropped from the message and reads back as zero.
		''' </summary>
		<DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
		Private m_ClaimControlVehicleNum As Integer

		Public Sub New()

		End Sub

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property
		Public Property ClaimControlVehicleNum() As Integer
			Get
				Return m_ClaimControlVehicleNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlVehicleNum = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Driver is registered as a known type for the serializer, in addition to the declared member
	''' types.
	''' </summary>
	<DataContract()> _
	  <KnownType(GetType(Driver))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="VehicleOperator", EmitDefaultValue:=False)>
		Private m_VehicleOperator As ClaimEntity

		Public Sub New()

		End Sub

		Public Property VehicleOperator() As ClaimEntity
			Get
				' The getter never returns Nothing: when the reply has no operator, an empty
				' ClaimEntity is created and stored on first read.
				If m_VehicleOperator Is Nothing Then
					m_VehicleOperator = New ClaimEntity
				End If
				Return m_VehicleOperator
			End Get
			Set(ByVal value As ClaimEntity)
				m_VehicleOperator = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadVehicleOperator.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadVehicleOperator.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
