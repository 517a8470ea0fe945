' Holds one vehicle on a claim: identifying details, owner and operator entities, loss and
' accident addresses, amounts, salvage data, accident-type flags and additional interests, as an
' optional data contract serialized from its protected fields. Entity, address and list members
' have getters that store a new empty object when the field is Nothing, so reading them never
' yields Nothing. Some pairs hold related facts in separate fields, such as Drivable and
' DrivableId or VehicleUsageTypeId and VehicleUseTypeId, and the class does not tie them together.
' Members equal to their type's default (0, False, Nothing) are left out when written.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<Serializable, DataContract(Name:="LegacyClaimControlVehicle", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class LegacyClaimControlVehicle

		<DataMember(Name:="VehicleNum", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_VehicleNum As Integer
		Public Property VehicleNum() As Integer
			Get
				Return m_VehicleNum
			End Get
			Set(ByVal value As Integer)
				m_VehicleNum = value
			End Set
		End Property

		''' <summary>
		''' False is the Boolean default, so only True appears in serialized output; a missing
		''' element reads back as False.
		''' </summary>
		<DataMember(Name:="Drivable", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Drivable As Boolean
		Public Property Drivable() As Boolean
			Get
				Return m_Drivable
			End Get
			Set(ByVal value As Boolean)
				m_Drivable = value
			End Set
		End Property

		<DataMember(Name:="ClaimCLUEOperatorId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimCLUEOperatorId As Integer
		Public Property ClaimCLUEOperatorId() As Integer
			Get
				Return m_ClaimCLUEOperatorId
			End Get
			Set(ByVal value As Integer)
				m_ClaimCLUEOperatorId = value
			End Set
		End Property

		''' <summary>
		''' A newly built vehicle has Nothing here. The first read of ClaimControlVehicleOwner
		''' stores an empty entity, and after that it is serialized with the vehicle.
		''' </summary>
		<DataMember(Name:="ClaimControlVehicleOwner", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimControlVehicleOwner As LegacyEntity
		Public Property ClaimControlVehicleOwner() As LegacyEntity
			Get
				If m_ClaimControlVehicleOwner Is Nothing Then m_ClaimControlVehicleOwner = New LegacyEntity
				Return m_ClaimControlVehicleOwner
			End Get
			Set(ByVal value As LegacyEntity)
				m_ClaimControlVehicleOwner = value
			End Set
		End Property

		<DataMember(Name:="ClaimControlVehicleOperator", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimControlVehicleOperator As LegacyEntity
		Public Property ClaimControlVehicleOperator() As LegacyEntity
			Get
				If m_ClaimControlVehicleOperator Is Nothing Then m_ClaimControlVehicleOperator = New LegacyEntity
				Return m_ClaimControlVehicleOperator
			End Get
			Set(ByVal value As LegacyEntity)
				m_ClaimControlVehicleOperator = value
			End Set
		End Property

		''' <summary>
		''' LossAddress also gets an instance from its field initializer. DataContractSerializer
		''' does not run initializers when it creates an object, so after deserialization the field
		''' is Nothing if the element was absent, and the getter handles that case.
		''' </summary>
		<DataMember(Name:="LossAddress", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LossAddress As New LegacyAddress
		Public Property LossAddress() As LegacyAddress
			Get
				If m_LossAddress Is Nothing Then m_LossAddress = New LegacyAddress
				Return m_LossAddress
			End Get
			Set(ByVal value As LegacyAddress)
				m_LossAddress = value
			End Set
		End Property

		<DataMember(Name:="VehicleUsageTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_VehicleUsageTypeId As Integer
		Public Property VehicleUsageTypeId() As Integer
			Get
				Return m_VehicleUsageTypeId
			End Get
			Set(ByVal value As Integer)
				m_VehicleUsageTypeId = value
			End Set
		End Property

		<DataMember(Name:="StatedAmount", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_StatedAmount As Decimal
		Public Property StatedAmount() As Decimal
			Get
				Return m_StatedAmount
			End Get
			Set(ByVal value As Decimal)
				m_StatedAmount = value
			End Set
		End Property

		<DataMember(Name:="Year", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Year As Integer
		Public Property Year() As Integer
			Get
				Return m_Year
			End Get
			Set(ByVal value As Integer)
				m_Year = value
			End Set
		End Property

		''' <summary>
		''' String fields start as String.Empty, which is not Nothing, so a constructed vehicle
		''' writes an empty VIN element. A deserialized vehicle whose VIN element was missing holds
		''' Nothing here, because the initializer is skipped.
		''' </summary>
		<DataMember(Name:="VIN", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_VIN As String = String.Empty
		Public Property VIN() As String
			Get
				Return m_VIN
			End Get
			Set(ByVal value As String)
				m_VIN = value
			End Set
		End Property

		<DataMember(Name:="Make", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Make As String = String.Empty
		Public Property Make() As String
			Get
				Return m_Make
			End Get
			Set(ByVal value As String)
				m_Make = value
			End Set
		End Property

		<DataMember(Name:="Model", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Model As String = String.Empty
		Public Property Model() As String
			Get
				Return m_Model
			End Get
			Set(ByVal value As String)
				m_Model = value
			End Set
		End Property

		<DataMember(Name:="License", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_License As String = String.Empty
		Public Property License() As String
			Get
				Return m_License
			End Get
			Set(ByVal value As String)
				m_License = value
			End Set
		End Property

		''' <summary>
		''' An enum field never assigned holds the numeric value 0, which counts as its default and
		''' is not written.
		''' </summary>
		<DataMember(Name:="LicenseStateId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LicenseStateId As Common.Enums.State
		Public Property LicenseStateId() As Common.Enums.State
			Get
				Return m_LicenseStateId
			End Get
			Set(ByVal value As Common.Enums.State)
				m_LicenseStateId = value
			End Set
		End Property

		<DataMember(Name:="DamageDescription", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_DamageDescription As String = String.Empty
		Public Property DamageDescription() As String
			Get
				Return m_DamageDescription
			End Get
			Set(ByVal value As String)
				m_DamageDescription = value
			End Set
		End Property

		<DataMember(Name:="VehicleTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_VehicleTypeId As Integer
		Public Property VehicleTypeId() As Integer
			Get
				Return m_VehicleTypeId
			End Get
			Set(ByVal value As Integer)
				m_VehicleTypeId = value
			End Set
		End Property

		''' <summary>
		''' VehicleUseTypeId and VehicleUsageTypeId are distinct fields under distinct contract
		''' names, and each is serialized on its own.
		''' </summary>
		<DataMember(Name:="VehicleUseTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_VehicleUseTypeId As Integer
		Public Property VehicleUseTypeId() As Integer
			Get
				Return m_VehicleUseTypeId
			End Get
			Set(ByVal value As Integer)
				m_VehicleUseTypeId = value
			End Set
		End Property


		<DataMember(Name:="ClaimLossIndicatorTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimLossIndicatorTypeId As enums.YesNo
		Public Property ClaimLossIndicatorTypeId() As enums.YesNo
			Get
				Return m_ClaimLossIndicatorTypeId
			End Get
			Set(ByVal value As enums.YesNo)
				m_ClaimLossIndicatorTypeId = value
			End Set
		End Property

		''' <summary>
		''' DrivableId is a YesNo field kept apart from the Boolean Drivable, so setting one leaves
		''' the other unchanged.
		''' </summary>
		<DataMember(Name:="DrivableId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_DrivableId As enums.YesNo
		Public Property DrivableId() As enums.YesNo
			Get
				Return m_DrivableId
			End Get
			Set(ByVal value As enums.YesNo)
				m_DrivableId = value
			End Set
		End Property


		''' <summary>
		''' The salvage members (type id, amount, lot number and yard) are independent of each
		''' other. A type id of 0 or an amount of 0D is not written, so a receiver sees it as
		''' absent.
		''' </summary>
		<DataMember(Name:="ClaimSalvageTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimSalvageTypeId As Integer
		Public Property ClaimSalvageTypeId() As Integer
			Get
				Return m_ClaimSalvageTypeId
			End Get
			Set(ByVal value As Integer)
				m_ClaimSalvageTypeId = value
			End Set
		End Property

		''' <summary>
		''' OwnerIsOperator is only a flag; it does not link or copy the ClaimControlVehicleOwner
		''' and ClaimControlVehicleOperator entities.
		''' </summary>
		<DataMember(Name:="OwnerIsOperator", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_OwnerIsOperator As Boolean
		Public Property OwnerIsOperator() As Boolean
			Get
				Return m_OwnerIsOperator
			End Get
			Set(ByVal value As Boolean)
				m_OwnerIsOperator = value
			End Set
		End Property

		<DataMember(Name:="UsedWithPermission", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_UsedWithPermission As Boolean
		Public Property UsedWithPermission() As Boolean
			Get
				Return m_UsedWithPermission
			End Get
			Set(ByVal value As Boolean)
				m_UsedWithPermission = value
			End Set
		End Property

		<DataMember(Name:="Color", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Color As String = String.Empty
		Public Property Color() As String
			Get
				Return m_Color
			End Get
			Set(ByVal value As String)
				m_Color = value
			End Set
		End Property

		<DataMember(Name:="OperatorRelationshipId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_OperatorRelationshipId As Integer
		Public Property OperatorRelationshipId() As Integer
			Get
				Return m_OperatorRelationshipId
			End Get
			Set(ByVal value As Integer)
				m_OperatorRelationshipId = value
			End Set
		End Property


		''' <summary>
		''' Setting EstimatedAmount to 0D writes nothing, and reading the data back yields 0D, so a
		''' real zero estimate cannot be told from one never set; SalvageAmount behaves the same
		''' way.
		''' </summary>
		<DataMember(Name:="EstimatedAmount", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_EstimatedAmount As Decimal
		Public Property EstimatedAmount() As Decimal
			Get
				Return m_EstimatedAmount
			End Get
			Set(ByVal value As Decimal)
				m_EstimatedAmount = value
			End Set
		End Property

		<DataMember(Name:="SalvageAmount", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_SalvageAmount As Decimal
		Public Property SalvageAmount() As Decimal
			Get
				Return m_SalvageAmount
			End Get
			Set(ByVal value As Decimal)
				m_SalvageAmount = value
			End Set
		End Property


		''' <summary>
		''' The accident flags from here down are independent Booleans. The class sets no rule
		''' between them, so any combination can be stored, and each is written only when True.
		''' </summary>
		<DataMember(Name:="SubstituteVehicle", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_SubstituteVehicle As Boolean
		Public Property SubstituteVehicle() As Boolean
			Get
				Return m_SubstituteVehicle
			End Get
			Set(ByVal value As Boolean)
				m_SubstituteVehicle = value
			End Set
		End Property

		<DataMember(Name:="SingleVehicleAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_SingleVehicleAccident As Boolean
		Public Property SingleVehicleAccident() As Boolean
			Get
				Return m_SingleVehicleAccident
			End Get
			Set(ByVal value As Boolean)
				m_SingleVehicleAccident = value
			End Set
		End Property

		<DataMember(Name:="PhantomVehicleAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_PhantomVehicleAccident As Boolean
		Public Property PhantomVehicleAccident() As Boolean
			Get
				Return m_PhantomVehicleAccident
			End Get
			Set(ByVal value As Boolean)
				m_PhantomVehicleAccident = value
			End Set
		End Property

		<DataMember(Name:="HitAndRunAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_HitAndRunAccident As Boolean
		Public Property HitAndRunAccident() As Boolean
			Get
				Return m_HitAndRunAccident
			End Get
			Set(ByVal value As Boolean)
				m_HitAndRunAccident = value
			End Set
		End Property

		<DataMember(Name:="RentalVehicleAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_RentalVehicleAccident As Boolean
		Public Property RentalVehicleAccident() As Boolean
			Get
				Return m_RentalVehicleAccident
			End Get
			Set(ByVal value As Boolean)
				m_RentalVehicleAccident = value
			End Set
		End Property

		''' <summary>
		''' Here LocationOfAccident is a LegacyAddress, while LegacyClaimControlProperty uses a
		''' String under the same member name. The two contracts have different names, so the types
		''' do not clash.
		''' </summary>
		<DataMember(Name:="LocationOfAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LocationOfAccident As New LegacyAddress
		Public Property LocationOfAccident() As LegacyAddress
			Get
				If m_LocationOfAccident Is Nothing Then m_LocationOfAccident = New LegacyAddress
				Return m_LocationOfAccident
			End Get
			Set(ByVal value As LegacyAddress)
				m_LocationOfAccident = value
			End Set
		End Property

		<DataMember(Name:="DamageRemarks", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_DamageRemarks As String = String.Empty
		Public Property DamageRemarks() As String
			Get
				Return m_DamageRemarks
			End Get
			Set(ByVal value As String)
				m_DamageRemarks = value
			End Set
		End Property

		<DataMember(Name:="SalvageLotNumber", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_SalvageLotNumber As String = String.Empty
		Public Property SalvageLotNumber() As String
			Get
				Return m_SalvageLotNumber
			End Get
			Set(ByVal value As String)
				m_SalvageLotNumber = value
			End Set
		End Property


		''' <summary>
		''' SalvageYard follows the same lazy pattern, so a vehicle with no salvage still serializes
		''' a blank yard once any code has read this property.
		''' </summary>
		<DataMember(Name:="SalvageYard", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_SalvageYard As LegacyEntity
		Public Property SalvageYard() As LegacyEntity
			Get
				If m_SalvageYard Is Nothing Then m_SalvageYard = New LegacyEntity
				Return m_SalvageYard
			End Get
			Set(ByVal value As LegacyEntity)
				m_SalvageYard = value
			End Set
		End Property

		''' <summary>
		''' As with the property list, EmitDefaultValue stays True here, so a Nothing list goes out
		''' as a null element.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="AdditionalInterests")> _
		Protected m_AdditionalInterests As List(Of LegacyAdditionalInterest)
		Public Property AdditionalInterests() As List(Of LegacyAdditionalInterest)
			Get
				If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New List(Of LegacyAdditionalInterest)
				Return m_AdditionalInterests
			End Get
			Set(ByVal value As List(Of LegacyAdditionalInterest))
				m_AdditionalInterests = value
			End Set
		End Property


	End Class
End Namespace
