Imports Diamond.Common.Objects.Claims.Appraisal

Namespace Objects.Claims.LossNotice
	''' <summary>
	''' Defines the properties and methods specific to Appraisals for Loss Notice.
	''' </summary>
	<Serializable()>
	<Runtime.Serialization.DataContractAttribute(Name:="ClaimLossNoticeAppraisal", [Namespace]:="http://schemas.example/common/objects/1.0")>
	Public Class LnAppraisal
		Inherits Appraisal.Appraisal

#Region " Public Properties "
		''' <summary>
		''' The serializer reads and writes this field directly, not the property, so a field that
		''' is still Nothing is left out of the message rather than created by the getter.
		''' </summary>
		<Attributes.DataField("claimlnmaster_id")>
		<Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
		Protected m_ClaimLnMasterId As IdValue
		''' <summary>
		''' Gets or Sets the master loss notice Id that this appraisal can be associated with.
		''' </summary>
		Public Property ClaimLnMasterId As IdValue
			Get
				' Created on first read so callers never get Nothing. Setting Nothing is allowed,
				' and the next read replaces it with a new IdValue.
				If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue
				Return m_ClaimLnMasterId
			End Get
			Set(ByVal value As IdValue)
				m_ClaimLnMasterId = value
			End Set
		End Property

		''' <summary>
		''' With EmitDefaultValue off, a value of 0 is not written. A reader that finds the member
		''' missing gets 0 again, so the round trip keeps the value.
		''' </summary>
		<Attributes.DataField("claimlnimage_num")>
		<Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
		Protected m_ClaimLnImageNum As Integer
		''' <summary>
		''' Gets or Sets the id of the lnimage this appraisal is assigned to.
		''' </summary>
		Public Property ClaimLnImageNum As Integer
			Get
				Return m_ClaimLnImageNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimLnImageNum = value
			End Set
		End Property

		<Attributes.DataField("claimlnproperty_num")>
		<Runtime.Serialization.DataMember(Name:="ClaimLnPropertyNum", EmitDefaultValue:=False)>
		Protected m_ClaimLnPropertyNum As Integer
		''' <summary>
		''' Gets or Sets the id of the property this appraisal is assigned to.
		''' </summary>
		Public Property ClaimLnPropertyNum As Integer
			Get
				Return m_ClaimLnPropertyNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimLnPropertyNum = value
			End Set
		End Property

		<Attributes.DataField("claimlnvehicle_num")>
		<Runtime.Serialization.DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)>
		Protected m_ClaimLnVehicleNum As Integer
		''' <summary>
		''' Gets or Sets the id of the vehicle this appraisal is assigned to.
		''' </summary>
		Public Property ClaimLnVehicleNum As Integer
			Get
				Return m_ClaimLnVehicleNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimLnVehicleNum = value
			End Set
		End Property

		''' <summary>
		''' Likewise, False is not written and reads back as False.
		''' </summary>
		<Attributes.DataField("vehicle_at_location")>
		<Runtime.Serialization.DataMember(Name:="VehicleAtLocation", EmitDefaultValue:=False)>
		Protected m_VehicleAtLocation As Boolean
		''' <summary>
		''' Gets or Sets the vehicle at location flag.
		''' </summary>
		Public Property VehicleAtLocation As Boolean
			Get
				Return m_VehicleAtLocation
			End Get
			Set(ByVal value As Boolean)
				m_VehicleAtLocation = value
			End Set
		End Property

		<Attributes.DataField("vehicle_towed")>
		<Runtime.Serialization.DataMember(Name:="VehicleTowed", EmitDefaultValue:=False)>
		Protected m_VehicleTowed As Boolean
		''' <summary>
		''' Gets or Sets the vehicle towed flag.
		''' </summary>
		Public Property VehicleTowed As Boolean
			Get
				Return m_VehicleTowed
			End Get
			Set(ByVal value As Boolean)
				m_VehicleTowed = value
			End Set
		End Property
#End Region

	End Class
End Namespace
