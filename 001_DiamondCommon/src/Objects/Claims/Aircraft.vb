' Holds one aircraft on a claim as a data-contract object. Each scalar member is tied to a
' database column through DataField and to a serialized name through DataMember, and every
' property setter hands its change to the inherited SetFieldValue. Three nested ClaimEntity
' addresses are created on first read and are also registered in the Children collection, so code
' that walks the children reaches them through the same lazy getters. The serialization hooks run
' in a fixed order: empty or whitespace strings become Nothing just before writing so they are
' omitted, then are set back to empty strings afterwards, and any string still missing after
' reading becomes empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims
	''' <summary>
	''' The class carries both Serializable and DataContract. The DataContract Name and Namespace
	''' fix the wire names, so renaming the class does not change serialized output, while editing
	''' Name or Namespace does.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="ClaimAircraft", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class Aircraft
		Inherits InsTableObject


#Region " Constructors "

#End Region

#Region " Events "

#End Region

#Region " Public Methods "

#End Region

#Region " Accidents "

#Region " Class Members "

#Region " DB Fields "
#Region " InsObject Fields "
		''' <summary>
		''' This DataField passes a second argument, False. The only other field that passes one is
		''' NotifyUWTotalLossLoadOnly, which passes True. With EmitDefaultValue False, a Nothing
		''' value is left out of serialized output, and the OnSerializing hook relies on that.
		''' </summary>
		<DataField("external_unit_identifier", False), DataMember(Name:="ExternalUnitIdentifier", EmitDefaultValue:=False)> Protected m_ExternalUnitIdentifier As String
#End Region

		''' <summary>
		''' For these Integer, Decimal and Boolean members, EmitDefaultValue False means a zero or
		''' False value is omitted when serializing and comes back as the type default when reading,
		''' so 0 and absent cannot be told apart.
		''' </summary>
		<DataField("aircraft_num"), DataMember(Name:="AircraftNum", EmitDefaultValue:=False)> Protected m_AircraftNum As Integer
		<DataField("stated_amt"), DataMember(Name:="StatedAmount", EmitDefaultValue:=False)> Protected m_StatedAmount As Decimal
		<DataField("year"), DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
		<DataField("tail_number"), DataMember(Name:="TailNumber", EmitDefaultValue:=False)> Protected m_TailNumber As String
		<DataField("serial_number"), DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> Protected m_SerialNumber As String
		<DataField("make"), DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String
		<DataField("model"), DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String
		<DataField("license_state_id"), DataMember(Name:="LicenseStateId", EmitDefaultValue:=False)> Protected m_LicenseStateId As Integer
		<DataField("damage_dscr"), DataMember(Name:="DamageDescription", EmitDefaultValue:=False)> Protected m_DamageDescription As String
		<DataField("aircraftusetype_id"), DataMember(Name:="AircraftUseTypeId", EmitDefaultValue:=False)> Protected m_AircraftUseTypeId As Integer
		<DataField("enabled"), DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean

		''' <summary>
		''' Columns whose names end in yesno_id are kept as Integer ids rather than Boolean, unlike
		''' the owner_is_operator and is_* columns, so they go through the Integer form of
		''' SetFieldValue.
		''' </summary>
		<DataField("drivable_yesno_id"), DataMember(Name:="DrivableId", EmitDefaultValue:=False)> Protected m_DrivableId As Integer
		<DataField("insured_aircraft_yesno_id"), DataMember(Name:="InsuredAircraftId", EmitDefaultValue:=False)> Protected m_InsuredAircraftId As Integer
		<DataField("claimsalvagetype_id"), DataMember(Name:="ClaimSalvageTypeId", EmitDefaultValue:=False)> Protected m_ClaimSalvageTypeId As Integer
		<DataField("owner_is_operator"), DataMember(Name:="OwnerIsOperator", EmitDefaultValue:=False)> Protected m_OwnerIsOperator As Boolean
		<DataField("used_with_permission"), DataMember(Name:="UsedWithPermission", EmitDefaultValue:=False)> Protected m_UsedWithPermission As Boolean
		<DataField("aircraft_color"), DataMember(Name:="Color", EmitDefaultValue:=False)> Protected m_Color As String
		<DataField("operator_relationship_id"), DataMember(Name:="OperatorRelationshipId", EmitDefaultValue:=False)> Protected m_OperatorRelationshipId As Integer
		<DataField("estimated_amount"), DataMember(Name:="EstimatedAmount", EmitDefaultValue:=False)> Protected m_EstimatedAmount As Decimal
		<DataField("salvage_amount"), DataMember(Name:="SalvageAmount", EmitDefaultValue:=False)> Protected m_SalvageAmount As Decimal
		<DataField("is_single_aircraft_accident"), DataMember(Name:="SingleAircraftAccident", EmitDefaultValue:=False)> Protected m_SingleAircraftAccident As Boolean
		<DataField("is_phantom_aircraft_accident"), DataMember(Name:="PhantomAircraftAccident", EmitDefaultValue:=False)> Protected m_PhantomAircraftAccident As Boolean
		<DataField("is_hit_and_run"), DataMember(Name:="HitAndRunAccident", EmitDefaultValue:=False)> Protected m_HitAndRunAccident As Boolean
		<DataField("is_rental_aircraft"), DataMember(Name:="RentalAircraftAccident", EmitDefaultValue:=False)> Protected m_RentalAircraftAccident As Boolean
		<DataField("is_secondary_liability"), DataMember(Name:="SecondaryLiabilityOnly", EmitDefaultValue:=False)> Protected m_SecondaryLiabilityOnly As Boolean

		''' <summary>
		''' LocationOfAccident and GarageAddress carry DataMember but no DataField, so no column is
		''' named for them here. They are serialized as nested objects and reached as children
		''' through the Children property.
		''' </summary>
		<DataMember(Name:="LocationOfAccident", EmitDefaultValue:=False)> Protected m_LocationOfAccident As ClaimEntity
		<DataMember(Name:="GarageAddress", EmitDefaultValue:=False)> Protected m_GarageAddress As ClaimEntity
		<DataField("damage_remarks"), DataMember(Name:="DamageRemarks", EmitDefaultValue:=False)> Protected m_DamageRemarks As String
		<DataField("salvage_lot_number"), DataMember(Name:="SalvageLotNumber", EmitDefaultValue:=False)> Protected m_SalvageLotNumber As String
		''' <summary>
		''' SalvageDate and TotalLossCheckDate use InsDateTime and take no part in the string
		''' normalization done by the serialization hooks.
		''' </summary>
		<DataField("salvage_date"), DataMember(Name:="SalvageDate", EmitDefaultValue:=False)> Protected m_SalvageDate As InsDateTime
		<DataField("claimcluedisp_id"), DataMember(Name:="ClaimLossHistoryDispId", EmitDefaultValue:=False)> Protected m_ClaimLossHistoryDispId As Integer
		<DataField("is_probable_total_loss"), DataMember(Name:="IsProbableTotalLoss", EmitDefaultValue:=False)> Protected m_IsProbableTotalLoss As Boolean
		<DataField("is_notify_uw_total_loss"), DataMember(Name:="NotifyUWTotalLoss", EmitDefaultValue:=False)> Protected m_NotifyUWTotalLoss As Boolean
		''' <summary>
		''' This field maps the same is_notify_uw_total_loss column as NotifyUWTotalLoss. The two
		''' differ only in the extra True argument to DataField and in their serialized names. Each
		''' has its own setter, so writing one does not update the other.
		''' </summary>
		<DataField("is_notify_uw_total_loss", True), DataMember(Name:="NotifyUWTotalLossLoadOnly", EmitDefaultValue:=False)> Protected m_NotifyUWTotalLossLoadOnly As Boolean
		<DataField("total_loss_check_date"), DataMember(Name:="TotalLossCheckDate", EmitDefaultValue:=False)> Protected m_TotalLossCheckDate As InsDateTime
		''' <summary>
		''' RepairShopAddress, like the two ClaimEntity members above, has no DataField and is
		''' serialized as a nested object.
		''' </summary>
		<DataMember(Name:="RepairShopAddress", EmitDefaultValue:=False)> Protected m_RepairShopAddress As ClaimEntity

#End Region

#End Region

#Region " Properties "
#Region " DB Fields "
#Region " InsObject Fields "
		''' <summary>
		''' Every property follows one pattern: the getter returns the backing field, and the setter
		''' passes the field, the new value and the property's own name to SetFieldValue. Scalar
		''' properties pass True as the last argument, while the three ClaimEntity properties pass
		''' False, so keep that split when adding members.
		''' </summary>
		Public Property ExternalUnitIdentifier As String
			Get
				Return m_ExternalUnitIdentifier
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_ExternalUnitIdentifier, value, "ExternalUnitIdentifier", True)
			End Set
		End Property
#End Region

		Public Property AircraftNum As Integer
			Get
				Return m_AircraftNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_AircraftNum, value, "AircraftNum", True)
			End Set
		End Property
		Public Property StatedAmount As Decimal
			Get
				Return m_StatedAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(m_StatedAmount, value, "StatedAmount", True)
			End Set
		End Property
		Public Property Year As Integer
			Get
				Return m_Year
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_Year, value, "Year", True)
			End Set
		End Property
		Public Property TailNumber As String
			Get
				Return m_TailNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_TailNumber, value, "TailNumber", True)
			End Set
		End Property
		Public Property SerialNumber As String
			Get
				Return m_SerialNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_SerialNumber, value, "SerialNumber", True)
			End Set
		End Property
		Public Property Make As String
			Get
				Return m_Make
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_Make, value, "Make", True)
			End Set
		End Property
		Public Property Model As String
			Get
				Return m_Model
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_Model, value, "Model", True)
			End Set
		End Property
		Public Property LicenseStateId As Integer
			Get
				Return m_LicenseStateId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_LicenseStateId, value, "LicenseStateId", True)
			End Set
		End Property
		Public Property DamageDescription As String
			Get
				Return m_DamageDescription
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_DamageDescription, value, "DamageDescription", True)
			End Set
		End Property
		Public Property AircraftUseTypeId As Integer
			Get
				Return m_AircraftUseTypeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_AircraftUseTypeId, value, "AircraftUseTypeId", True)
			End Set
		End Property
		Public Property Enabled As Boolean
			Get
				Return m_Enabled
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_Enabled, value, "Enabled", True)
			End Set
		End Property
		Public Property DrivableId As Integer
			Get
				Return m_DrivableId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_DrivableId, value, "DrivableId", True)
			End Set
		End Property
		Public Property InsuredAircraftId As Integer
			Get
				Return m_InsuredAircraftId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_InsuredAircraftId, value, "InsuredAircraftId", True)
			End Set
		End Property
		Public Property ClaimSalvageTypeId As Integer
			Get
				Return m_ClaimSalvageTypeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_ClaimSalvageTypeId, value, "ClaimSalvageTypeId", True)
			End Set
		End Property
		Public Property OwnerIsOperator As Boolean
			Get
				Return m_OwnerIsOperator
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_OwnerIsOperator, value, "OwnerIsOperator", True)
			End Set
		End Property
		Public Property UsedWithPermission As Boolean
			Get
				Return m_UsedWithPermission
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_UsedWithPermission, value, "UsedWithPermission", True)
			End Set
		End Property
		Public Property Color As String
			Get
				Return m_Color
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_Color, value, "Color", True)
			End Set
		End Property
		Public Property OperatorRelationshipId As Integer
			Get
				Return m_OperatorRelationshipId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_OperatorRelationshipId, value, "OperatorRelationshipId", True)
			End Set
		End Property
		Public Property EstimatedAmount As Decimal
			Get
				Return m_EstimatedAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(m_EstimatedAmount, value, "EstimatedAmount", True)
			End Set
		End Property
		Public Property SalvageAmount As Decimal
			Get
				Return m_SalvageAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(m_SalvageAmount, value, "SalvageAmount", True)
			End Set
		End Property
		Public Property SingleAircraftAccident As Boolean
			Get
				Return m_SingleAircraftAccident
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_SingleAircraftAccident, value, "SingleAircraftAccident", True)
			End Set
		End Property
		Public Property PhantomAircraftAccident As Boolean
			Get
				Return m_PhantomAircraftAccident
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_PhantomAircraftAccident, value, "PhantomAircraftAccident", True)
			End Set
		End Property
		Public Property HitAndRunAccident As Boolean
			Get
				Return m_HitAndRunAccident
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_HitAndRunAccident, value, "HitAndRunAccident", True)
			End Set
		End Property
		Public Property RentalAircraftAccident As Boolean
			Get
				Return m_RentalAircraftAccident
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_RentalAircraftAccident, value, "RentalAircraftAccident", True)
			End Set
		End Property
		Public Property SecondaryLiabilityOnly As Boolean
			Get
				Return m_SecondaryLiabilityOnly
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_SecondaryLiabilityOnly, value, "SecondaryLiabilityOnly", True)
			End Set
		End Property
		''' <summary>
		''' This getter never returns Nothing. A missing entity is created on first read and given
		''' Name.TypeId 2, and only then is ResetIsChanged called, so the reset comes after the
		''' TypeId assignment. Setting the property to Nothing just means the next read builds a
		''' fresh default.
		''' </summary>
		Public Property LocationOfAccident As ClaimEntity
			Get
				If (m_LocationOfAccident Is Nothing) Then
					m_LocationOfAccident = New ClaimEntity()
					m_LocationOfAccident.Name.TypeId = 2
					m_LocationOfAccident.ResetIsChanged()
				End If
				Return m_LocationOfAccident
			End Get
			Set(ByVal value As ClaimEntity)
				Me.SetFieldValue(Of ClaimEntity)(m_LocationOfAccident, value, "LocationOfAccident", False)
			End Set
		End Property
		''' <summary>
		''' GarageAddress is built lazily like LocationOfAccident but without setting Name.TypeId,
		''' so its name type stays at whatever ClaimEntity starts with.
		''' </summary>
		Public Property GarageAddress As ClaimEntity
			Get
				If (m_GarageAddress Is Nothing) Then
					m_GarageAddress = New ClaimEntity()
					m_GarageAddress.ResetIsChanged()
				End If
				Return m_GarageAddress
			End Get
			Set(ByVal value As ClaimEntity)
				Me.SetFieldValue(Of ClaimEntity)(m_GarageAddress, value, "GarageAddress", False)
			End Set
		End Property
		Public Property DamageRemarks As String
			Get
				Return m_DamageRemarks
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_DamageRemarks, value, "DamageRemarks", True)
			End Set
		End Property
		Public Property SalvageLotNumber As String
			Get
				Return m_SalvageLotNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_SalvageLotNumber, value, "SalvageLotNumber", True)
			End Set
		End Property
		Public Property SalvageDate As InsDateTime
			Get
				Return m_SalvageDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(m_SalvageDate, value, "SalvageDate", True)
			End Set
		End Property
		Public Property ClaimLossHistoryDispId As Integer
			Get
				Return m_ClaimLossHistoryDispId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_ClaimLossHistoryDispId, value, "ClaimLossHistoryDispId", True)
			End Set
		End Property
		Public Property IsProbableTotalLoss As Boolean
			Get
				Return m_IsProbableTotalLoss
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_IsProbableTotalLoss, value, "IsProbableTotalLoss", True)
			End Set
		End Property
		Public Property NotifyUWTotalLoss As Boolean
			Get
				Return m_NotifyUWTotalLoss
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_NotifyUWTotalLoss, value, "NotifyUWTotalLoss", True)
			End Set
		End Property
		Public Property NotifyUWTotalLossLoadOnly As Boolean
			Get
				Return m_NotifyUWTotalLossLoadOnly
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_NotifyUWTotalLossLoadOnly, value, "NotifyUWTotalLossLoadOnly", True)
			End Set
		End Property
		Public Property TotalLossCheckDate As InsDateTime
			Get
				Return m_TotalLossCheckDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(m_TotalLossCheckDate, value, "TotalLossCheckDate", True)
			End Set
		End Property
		''' <summary>
		''' RepairShopAddress is built lazily with Name.TypeId 2, the same setup as
		''' LocationOfAccident, and ResetIsChanged again runs last.
		''' </summary>
		Public Property RepairShopAddress As ClaimEntity
			Get
				If (m_RepairShopAddress Is Nothing) Then
					m_RepairShopAddress = New ClaimEntity()
					m_RepairShopAddress.Name.TypeId = 2
					m_RepairShopAddress.ResetIsChanged()
				End If
				Return m_RepairShopAddress
			End Get
			Set(ByVal value As ClaimEntity)
				Me.SetFieldValue(Of ClaimEntity)(m_RepairShopAddress, value, "RepairShopAddress", False)
			End Set
		End Property

#End Region
#End Region

#Region " Children "

		''' <summary>
		''' This field is marked NonSerialized and has no DataMember, so it is never written out.
		''' After deserialization it is Nothing and is rebuilt on the next Children read.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of Aircraft)
		''' <summary>
		''' Builds the child registry once, on first access, by wrapping the base class's Children
		''' and adding the three ClaimEntity members with getter and setter lambdas. Because the
		''' getter lambdas call the lazy properties, reading a child through this registry creates
		''' its default entity if none exists.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If (m_Children Is Nothing) Then
					m_Children = New Children(Of Aircraft)(MyBase.Children)
					m_Children.Add(Of ClaimEntity)("LocationOfAccident", Function(x) x.LocationOfAccident, Sub(x, y) x.LocationOfAccident = y)
					m_Children.Add(Of ClaimEntity)("GarageAddress", Function(x) x.GarageAddress, Sub(x, y) x.GarageAddress = y)
					m_Children.Add(Of ClaimEntity)("RepairShopAddress", Function(x) x.RepairShopAddress, Sub(x, y) x.RepairShopAddress = y)
				End If
				Return m_Children
			End Get
		End Property
#End Region

#End Region

#Region " To String "

		''' <summary>
		''' Shows the number plus a state tag, with new taking precedence over changed. For
		''' AircraftNum 7, a new object gives "AircraftNum: 7(new)", an existing changed one gives
		''' "AircraftNum: 7(changed)", and an unchanged one gives "AircraftNum: 7", since the
		''' Nothing argument formats as empty.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("AircraftNum: {0}{1}", Me.AircraftNum, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
		End Function

#End Region

#Region " Serialization "

		''' <summary>
		''' Runs just before writing. Each listed string that is Nothing, empty or whitespace is set
		''' to Nothing so that EmitDefaultValue False drops it from the output. The fields are
		''' assigned directly, not through the setters, so SetFieldValue is not called.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ExternalUnitIdentifier) Then m_ExternalUnitIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_TailNumber) Then m_TailNumber = Nothing
			If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
			If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
			If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
			If String.IsNullOrWhiteSpace(m_DamageDescription) Then m_DamageDescription = Nothing
			If String.IsNullOrWhiteSpace(m_Color) Then m_Color = Nothing
			If String.IsNullOrWhiteSpace(m_DamageRemarks) Then m_DamageRemarks = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and undoes the Nothing values set by OnSerializingMethod, so the live
		''' object keeps empty strings rather than Nothing. The round trip is not exact: a
		''' TailNumber of three spaces becomes Nothing while writing and String.Empty afterwards.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_ExternalUnitIdentifier Is Nothing) Then m_ExternalUnitIdentifier = String.Empty
			If (m_TailNumber Is Nothing) Then m_TailNumber = String.Empty
			If (m_SerialNumber Is Nothing) Then m_SerialNumber = String.Empty
			If (m_Make Is Nothing) Then m_Make = String.Empty
			If (m_Model Is Nothing) Then m_Model = String.Empty
			If (m_DamageDescription Is Nothing) Then m_DamageDescription = String.Empty
			If (m_Color Is Nothing) Then m_Color = String.Empty
			If (m_DamageRemarks Is Nothing) Then m_DamageRemarks = String.Empty
		End Sub

		''' <summary>
		''' Omitted members arrive as Nothing, so after reading each of these strings is set to
		''' String.Empty, matching the state the OnSerialized hook leaves on the sending side.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_ExternalUnitIdentifier Is Nothing) Then m_ExternalUnitIdentifier = String.Empty
			If (m_TailNumber Is Nothing) Then m_TailNumber = String.Empty
			If (m_SerialNumber Is Nothing) Then m_SerialNumber = String.Empty
			If (m_Make Is Nothing) Then m_Make = String.Empty
			If (m_Model Is Nothing) Then m_Model = String.Empty
			If (m_DamageDescription Is Nothing) Then m_DamageDescription = String.Empty
			If (m_Color Is Nothing) Then m_Color = String.Empty
			If (m_DamageRemarks Is Nothing) Then m_DamageRemarks = String.Empty
		End Sub

#End Region

	End Class
End Namespace
