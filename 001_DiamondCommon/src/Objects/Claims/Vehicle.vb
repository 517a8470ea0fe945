' Holds a claim vehicle record as a partial class over InsTableObject. Its protected fields carry
' DataField attributes that name storage columns and DataMember attributes that name serialized
' members. Each public property reads its field directly and writes through SetFieldValue or
' SetFieldValue2, passing the property's own name. The accident location, garage, repair shop and
' salvage yard entities are created the first time they are read. Children exposes those entities,
' together with the total-loss and impact-info objects, as named getter/setter pairs seeded from
' the base class's children. Three data-contract callbacks turn blank strings into Nothing before
' writing and turn Nothing back into String.Empty after writing and after reading.
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace Objects.Claims
    <DataContract(Name:="ClaimVehicle", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(ClaimControl.ClaimControlVehicleSpreadsheetLink))>
    <Serializable()> _
    Partial Public Class Vehicle : Inherits InsTableObject

#Region "Constructors"

        ''' <summary>
        ''' Leaves every field at its type default: numbers are 0, Booleans are False, and strings
        ''' and nested objects are Nothing. The string fields only become String.Empty once a
        ''' serialization callback below has run. The child entities appear when their lazy getters
        ''' are first read.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Member Variables"

        ''' <summary>
        ''' The five External fields pass False as a second DataField argument, while most other
        ''' mapped fields give only a column name. Keep that argument when copying one of these
        ''' declarations, since its effect is decided by DataField, not by this class.
        ''' </summary>
        <DataField("external_previous_loss_indicator", False)>
        <DataMember(Name:="ExternalPreviousLossIndicator", EmitDefaultValue:=False)> Protected m_ExternalPreviousLossIndicator As Boolean
        <DataField("external_rate_attribute", False)>
        <DataMember(Name:="ExternalRateAttribute", EmitDefaultValue:=False)> Protected m_ExternalRateAttribute As String
        <DataField("external_unit_identifier", False)>
        <DataMember(Name:="ExternalUnitIdentifier", EmitDefaultValue:=False)> Protected m_ExternalUnitIdentifier As String
        <DataField("external_vehicle_body_style_dscr", False)>
        <DataMember(Name:="ExternalVehicleBodyStyleDescription", EmitDefaultValue:=False)> Protected m_ExternalVehicleBodyStyleDescription As String
        <DataField("external_vehicle_body_type_identifier", False)>
        <DataMember(Name:="ExternalVehicleBodyTypeIdentifier", EmitDefaultValue:=False)> Protected m_ExternalVehicleBodyTypeIdentifier As String
        ''' <summary>
        ''' MyVehicleNum has a DataMember but no DataField, so it travels in serialized form while
        ''' these attributes give it no storage column. Nothing in this class copies it to or from
        ''' VehicleNum.
        ''' </summary>
        <DataMember(Name:="MyVehicleNum", EmitDefaultValue:=False)> Protected m_MyVehicleNum As Integer
        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue:=False, so the data contract serializer
        ''' omits any member equal to its type default. For example, a VehicleNum of 0 is not
        ''' written, and on reading, a missing VehicleNum leaves the field at 0.
        ''' </summary>
        <DataField("vehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Protected m_VehicleNum As Integer
        <DataField("motorcycle_num")>
        <DataMember(Name:="MotorcycleNum", EmitDefaultValue:=False)> Protected m_MotorcycleNum As Integer
        <DataField("watercraft_num")>
        <DataMember(Name:="WatercraftNum", EmitDefaultValue:=False)> Protected m_WatercraftNum As Integer
        ''' <summary>
        ''' Amounts are Decimal. A stated amount of exactly 0 is omitted on writing and reads back
        ''' as 0, so in the serialized form zero and absent cannot be told apart.
        ''' </summary>
        <DataField("stated_amt")>
        <DataMember(Name:="StatedAmount", EmitDefaultValue:=False)> Protected m_StatedAmount As Decimal
        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
        <DataField("vin")>
        <DataMember(Name:="VIN", EmitDefaultValue:=False)> Protected m_VIN As String
        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String
        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String
        <DataField("license")>
        <DataMember(Name:="License", EmitDefaultValue:=False)> Protected m_License As String
        ''' <summary>
        ''' Integer id fields follow the same rule: an id of 0 is never written, and any id missing
        ''' from the input reads back as 0.
        ''' </summary>
        <DataField("license_state_id")>
        <DataMember(Name:="LicenseStateId", EmitDefaultValue:=False)> Protected m_LicenseStateId As Integer
        <DataField("damage_dscr")>
        <DataMember(Name:="DamageDescription", EmitDefaultValue:=False)> Protected m_DamageDescription As String
        <DataField("vehicleusetype_id")>
        <DataMember(Name:="VehicleUseTypeId", EmitDefaultValue:=False)> Protected m_VehicleUseTypeId As Integer
        ''' <summary>
        ''' Booleans are only written when True, and any flag missing from the input reads back as
        ''' False.
        ''' </summary>
        <DataField("enabled")>
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean
        ''' <summary>
        ''' Several members differ from their columns: ClaimLossIndicatorTypeId maps to
        ''' lossindicatortype_id, Color to vehicle_color, SecondaryLiabilityOnly to
        ''' is_secondary_liability, and ClaimLossHistoryDispId to claimcluedisp_id. The DataField
        ''' string, not the member name, is what to search for when tracing a value to storage.
        ''' </summary>
        <DataField("lossindicatortype_id")>
        <DataMember(Name:="ClaimLossIndicatorTypeId", EmitDefaultValue:=False)> Protected m_ClaimLossIndicatorTypeId As Integer
        ''' <summary>
        ''' DrivableId, InsuredVehicleId and ChildRestraintSystemInUseId are Integer ids mapped to
        ''' yesno_id columns rather than Booleans. Code reading them compares ids, and an unset or
        ''' omitted value reads as 0.
        ''' </summary>
        <DataField("drivable_yesno_id")>
        <DataMember(Name:="DrivableId", EmitDefaultValue:=False)> Protected m_DrivableId As Integer
        <DataField("insured_vehicle_yesno_id")>
        <DataMember(Name:="InsuredVehicleId", EmitDefaultValue:=False)> Protected m_InsuredVehicleId As Integer
        <DataField("claimsalvagetype_id")>
        <DataMember(Name:="ClaimSalvageTypeId", EmitDefaultValue:=False)> Protected m_ClaimSalvageTypeId As Integer
        <DataField("owner_is_operator")>
        <DataMember(Name:="OwnerIsOperator", EmitDefaultValue:=False)> Protected m_OwnerIsOperator As Boolean
        <DataField("used_with_permission")>
        <DataMember(Name:="UsedWithPermission", EmitDefaultValue:=False)> Protected m_UsedWithPermission As Boolean
        <DataField("vehicle_color")>
        <DataMember(Name:="Color", EmitDefaultValue:=False)> Protected m_Color As String
        <DataField("operatorrelationship_id")>
        <DataMember(Name:="OperatorRelationshipId", EmitDefaultValue:=False)> Protected m_OperatorRelationshipId As Integer
        <DataField("estimated_amount")>
        <DataMember(Name:="EstimatedAmount", EmitDefaultValue:=False)> Protected m_EstimatedAmount As Decimal
        <DataField("salvage_amount")>
        <DataMember(Name:="SalvageAmount", EmitDefaultValue:=False)> Protected m_SalvageAmount As Decimal
        <DataField("substitute_vehicle")>
        <DataMember(Name:="SubstituteVehicle", EmitDefaultValue:=False)> Protected m_SubstituteVehicle As Boolean
        <DataField("single_vehicle_accident")>
        <DataMember(Name:="SingleVehicleAccident", EmitDefaultValue:=False)> Protected m_SingleVehicleAccident As Boolean
        <DataField("phantom_vehicle_accident")>
        <DataMember(Name:="PhantomVehicleAccident", EmitDefaultValue:=False)> Protected m_PhantomVehicleAccident As Boolean
        <DataField("hit_and_run")>
        <DataMember(Name:="HitAndRunAccident", EmitDefaultValue:=False)> Protected m_HitAndRunAccident As Boolean
        <DataField("rental_vehicle")>
        <DataMember(Name:="RentalVehicleAccident", EmitDefaultValue:=False)> Protected m_RentalVehicleAccident As Boolean
        <DataField("is_secondary_liability")>
        <DataMember(Name:="SecondaryLiabilityOnly", EmitDefaultValue:=False)> Protected m_SecondaryLiabilityOnly As Boolean
        <DataField("refused_to_provide_garage_address")>
        <DataMember(Name:="RefusedToProvideGarageAddress", EmitDefaultValue:=False)> Protected m_RefusedToProvideGarageAddress As Boolean
        ''' <summary>
        ''' LocationOfAccident, GarageAddress, SalvageYard and RepairShopAddress are ClaimEntity
        ''' objects with no DataField, so they travel only as nested serialized members. Their
        ''' properties create them on first read, so these fields stay Nothing only until something
        ''' reads the property.
        ''' </summary>
        <DataMember(Name:="LocationOfAccident", EmitDefaultValue:=False)> Protected m_LocationOfAccident As ClaimEntity
        <DataMember(Name:="GarageAddress", EmitDefaultValue:=False)> Protected m_GarageAddress As ClaimEntity
        <DataField("damage_remarks")>
        <DataMember(Name:="DamageRemarks", EmitDefaultValue:=False)> Protected m_DamageRemarks As String
        <DataField("salvage_lot_number")>
        <DataMember(Name:="SalvageLotNumber", EmitDefaultValue:=False)> Protected m_SalvageLotNumber As String
        <DataMember(Name:="SalvageYard", EmitDefaultValue:=False)> Protected m_SalvageYard As ClaimEntity
        ''' <summary>
        ''' TotalLoss and ImpactInfo are nested objects with no DataField, paired with TotalLossId
        ''' and ImpactInfoId, which do map to columns. Each object and its id are set through
        ''' separate properties, and nothing in this class keeps them in step, so code replacing one
        ''' must decide the other itself.
        ''' </summary>
        <DataMember(Name:="TotalLoss", EmitDefaultValue:=False)> Protected m_TotalLoss As VehicleTotalLoss
        <DataField("claimvehicletotalloss_id")>
        <DataMember(Name:="TotalLossId", EmitDefaultValue:=False)> Protected m_TotalLossId As Integer
        <DataMember(Name:="VehicleImpactInfo", EmitDefaultValue:=False)> Protected m_ImpactInfo As VehicleImpactInfo
        <DataField("claimvehicleimpactinfo_id")>
        <DataMember(Name:="ImpactInfoId", EmitDefaultValue:=False)> Protected m_ImpactInfoId As Integer
        <DataField("salvage_date")>
        <DataMember(Name:="SalvageDate", EmitDefaultValue:=False)> Protected m_SalvageDate As InsDateTime
        <DataField("claimcluedisp_id")>
        <DataMember(Name:="ClaimLossHistoryDispId", EmitDefaultValue:=False)> Protected m_ClaimLossHistoryDispId As Integer
        <DataField("airbag_deployed")>
        <DataMember(Name:="AirbagDeployed", EmitDefaultValue:=False)> Protected m_AirbagDeployed As Boolean
        <DataField("vehiclelocationtype_id")>
        <DataMember(Name:="VehicleLocationTypeId", EmitDefaultValue:=False)> Protected m_VehicleLocationTypeId As Integer
        ''' <summary>
        ''' Serialized as a nested member with no column mapping and no lazy creation, so the
        ''' property returns Nothing until something assigns it.
        ''' </summary>
        <DataMember(Name:="ACDAppraisalRequest", EmitDefaultValue:=False)> Protected m_ACDAppraisalRequest As Appraisal.ACDAppraisalRequest
        <DataField("claimbodytype_id")>
        <DataMember(Name:="ClaimBodyTypeId", EmitDefaultValue:=False)> Protected m_ClaimBodyTypeId As Integer
        <DataField("child_restraint_system_in_use_yesno_id")>
        <DataMember(Name:="ChildRestraintSystemInUseId", EmitDefaultValue:=False)> Protected m_ChildRestraintSystemInUseId As Integer
        ''' <summary>
        ''' IsProbableTotalLoss is a stored flag of its own. Nothing in this class derives it from
        ''' TotalLoss, TotalLossId or NotifyUWTotalLoss.
        ''' </summary>
        <DataField("is_probable_total_loss")>
        <DataMember(Name:="IsProbableTotalLoss", EmitDefaultValue:=False)> Protected m_IsProbableTotalLoss As Boolean

        ''' <summary>
        ''' The Underwriting is used to update whether Total Loss exists for the current claim
        ''' section which if set to you may not pay this claim. It will prevent
        ''' closing of the claim.
        ''' </summary>
        <DataField("notify_uw_total_loss")>
        <DataMember(Name:="NotifyUWTotalLoss", EmitDefaultValue:=False)> Protected m_NotifyUWTotalLoss As Boolean

        ''' <summary>
        ''' Only used in UpdateClaim, to prevent adding history if the value hasn't changed.
        ''' </summary>
        <DataField("notify_uw_total_loss", True)>
        <DataMember(Name:="NotifyUWTotalLossLoadOnly", EmitDefaultValue:=False)> Protected m_NotifyUWTotalLossLoadOnly As Boolean

        ''' <summary>
        '''  Used to indicate the date the total loss has been checked for the current claim section.
        ''' </summary>
        <DataField("total_loss_check_date")>
        <DataMember(Name:="TotalLossCheckDate", EmitDefaultValue:=False)> Protected m_TotalLossCheckDate As InsDateTime

        <DataMember(Name:="RepairShopAddress", EmitDefaultValue:=False)> Protected m_RepairShopAddress As ClaimEntity
#End Region

#Region "Collections"

        ''' <summary>
        ''' Holds ClaimControlVehicleSpreadsheetLink items, the same type named in the KnownType
        ''' attribute on the class. It has no DataField and no entry in Children.
        ''' </summary>
        <DataMember(Name:="Spreadsheets", EmitDefaultValue:=False)>
        Protected m_Spreadsheets As InsCollection(Of ClaimControl.ClaimControlVehicleSpreadsheetLink)
        Public Property Spreadsheets As InsCollection(Of ClaimControl.ClaimControlVehicleSpreadsheetLink)
            Get
                ' The getter never returns Nothing: the first read creates an empty collection and
                ' assigns it straight to the field, bypassing SetFieldValue, and later reads
                ' return that same instance. Once created, the field is non-null, so a vehicle
                ' whose Spreadsheets was merely read serializes an empty member instead of
                ' omitting it.
                If m_Spreadsheets Is Nothing Then
                    m_Spreadsheets = New InsCollection(Of ClaimControl.ClaimControlVehicleSpreadsheetLink)()
                End If
                Return m_Spreadsheets
            End Get
            Set(value As InsCollection(Of ClaimControl.ClaimControlVehicleSpreadsheetLink))
                ' If the field ends up Nothing after this assignment, the next read replaces it
                ' with a fresh empty collection.
                SetFieldValue(m_Spreadsheets, value, NameOf(Spreadsheets), True)
            End Set
        End Property


#End Region

#Region "Property Definitions"

        ''' <summary>
        ''' Each scalar property follows one pattern. The getter returns the field as stored. The
        ''' setter hands SetFieldValue the field, the new value, the property's name via NameOf, and
        ''' True. NameOf keeps the name in step with the property if it is renamed.
        ''' </summary>
        Public Property ExternalPreviousLossIndicator As Boolean
            Get
                Return m_ExternalPreviousLossIndicator
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExternalPreviousLossIndicator, value, NameOf(ExternalPreviousLossIndicator), True)
            End Set
        End Property

        Public Property ExternalRateAttribute As String
            Get
                Return m_ExternalRateAttribute
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalRateAttribute, value, NameOf(ExternalRateAttribute), True)
            End Set
        End Property

        Public Property ExternalUnitIdentifier As String
            Get
                Return m_ExternalUnitIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalUnitIdentifier, value, NameOf(ExternalUnitIdentifier), True)
            End Set
        End Property

        Public Property ExternalVehicleBodyStyleDescription As String
            Get
                Return m_ExternalVehicleBodyStyleDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalVehicleBodyStyleDescription, value, NameOf(ExternalVehicleBodyStyleDescription), True)
            End Set
        End Property

        Public Property ExternalVehicleBodyTypeIdentifier As String
            Get
                Return m_ExternalVehicleBodyTypeIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalVehicleBodyTypeIdentifier, value, NameOf(ExternalVehicleBodyTypeIdentifier), True)
            End Set
        End Property

        Public Property MyVehicleNum As Integer
            Get
                Return m_MyVehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MyVehicleNum, value, NameOf(MyVehicleNum), True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleNum, value, NameOf(VehicleNum), True)
            End Set
        End Property

        Public Property MotorcycleNum As Integer
            Get
                Return m_MotorcycleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MotorcycleNum, value, NameOf(MotorcycleNum), True)
            End Set
        End Property

        Public Property WatercraftNum As Integer
            Get
                Return m_WatercraftNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WatercraftNum, value, NameOf(WatercraftNum), True)
            End Set
        End Property

        Public Property StatedAmount As Decimal
            Get
                Return m_StatedAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_StatedAmount, value, NameOf(StatedAmount), True)
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                ' Year is a plain Integer with no range check in this property. A year of 0 is
                ' omitted when serializing and reads back as 0.
                SetFieldValue(m_Year, value, NameOf(Year), True)
            End Set
        End Property

        ''' <summary>
        ''' VIN is stored exactly as given, with no trimming or format check here. Only the
        ''' serialization callbacks change it, and only when it is empty or whitespace.
        ''' </summary>
        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VIN, value, NameOf(VIN), True)
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, NameOf(Make), True)
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, NameOf(Model), True)
            End Set
        End Property

        Public Property License As String
            Get
                Return m_License
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_License, value, NameOf(License), True)
            End Set
        End Property

        Public Property LicenseStateId As Integer
            Get
                Return m_LicenseStateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LicenseStateId, value, NameOf(LicenseStateId), True)
            End Set
        End Property

        Public Property DamageDescription As String
            Get
                Return m_DamageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DamageDescription, value, NameOf(DamageDescription), True)
            End Set
        End Property

        Public Property VehicleUseTypeId As Integer
            Get
                Return m_VehicleUseTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleUseTypeId, value, NameOf(VehicleUseTypeId), True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Enabled, value, NameOf(Enabled), True)
            End Set
        End Property

        Public Property ClaimLossIndicatorTypeId As Integer
            Get
                Return m_ClaimLossIndicatorTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLossIndicatorTypeId, value, NameOf(ClaimLossIndicatorTypeId), True)
            End Set
        End Property

        Public Property DrivableId As Integer
            Get
                Return m_DrivableId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DrivableId, value, NameOf(DrivableId), True)
            End Set
        End Property

        Public Property InsuredVehicleId As Integer
            Get
                Return m_InsuredVehicleId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_InsuredVehicleId, value, NameOf(InsuredVehicleId), True)
            End Set
        End Property

        Public Property ClaimSalvageTypeId As Integer
            Get
                Return m_ClaimSalvageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimSalvageTypeId, value, NameOf(ClaimSalvageTypeId), True)
            End Set
        End Property

        Public Property OwnerIsOperator As Boolean
            Get
                Return m_OwnerIsOperator
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OwnerIsOperator, value, NameOf(OwnerIsOperator), True)
            End Set
        End Property

        Public Property UsedWithPermission As Boolean
            Get
                Return m_UsedWithPermission
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UsedWithPermission, value, NameOf(UsedWithPermission), True)
            End Set
        End Property

        Public Property Color As String
            Get
                Return m_Color
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Color, value, NameOf(Color), True)
            End Set
        End Property

        Public Property OperatorRelationshipId As Integer
            Get
                Return m_OperatorRelationshipId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OperatorRelationshipId, value, NameOf(OperatorRelationshipId), True)
            End Set
        End Property

        Public Property EstimatedAmount As Decimal
            Get
                Return m_EstimatedAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EstimatedAmount, value, NameOf(EstimatedAmount), True)
            End Set
        End Property

        Public Property SalvageAmount As Decimal
            Get
                Return m_SalvageAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SalvageAmount, value, NameOf(SalvageAmount), True)
            End Set
        End Property

        Public Property SubstituteVehicle As Boolean
            Get
                Return m_SubstituteVehicle
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SubstituteVehicle, value, NameOf(SubstituteVehicle), True)
            End Set
        End Property

        Public Property SingleVehicleAccident As Boolean
            Get
                Return m_SingleVehicleAccident
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SingleVehicleAccident, value, NameOf(SingleVehicleAccident), True)
            End Set
        End Property

        Public Property PhantomVehicleAccident As Boolean
            Get
                Return m_PhantomVehicleAccident
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PhantomVehicleAccident, value, NameOf(PhantomVehicleAccident), True)
            End Set
        End Property

        Public Property HitAndRunAccident As Boolean
            Get
                Return m_HitAndRunAccident
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HitAndRunAccident, value, NameOf(HitAndRunAccident), True)
            End Set
        End Property

        Public Property RentalVehicleAccident As Boolean
            Get
                Return m_RentalVehicleAccident
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_RentalVehicleAccident, value, NameOf(RentalVehicleAccident), True)
            End Set
        End Property

        Public Property SecondaryLiabilityOnly As Boolean
            Get
                Return m_SecondaryLiabilityOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SecondaryLiabilityOnly, value, NameOf(SecondaryLiabilityOnly), True)
            End Set
        End Property

        ''' <summary>
        ''' AddressId has no field of its own and no DataMember, so it is not serialized separately;
        ''' it reads the address id of the accident location. Because LocationOfAccident creates its
        ''' entity on first read, reading AddressId on a vehicle with no accident location creates
        ''' one.
        ''' </summary>
        Public Property AddressId As IdValue
            Get
                Return LocationOfAccident.Address.AddressId
            End Get
            Set(value As IdValue)
                ' Evaluating LocationOfAccident here runs its lazy getter, so the setter also
                ' creates the accident-location entity if it was missing before writing its
                ' address id under this property's name.
                SetFieldValue(LocationOfAccident.Address.AddressId, value, NameOf(AddressId), True)
            End Set
        End Property

        Public Property RefusedToProvideGarageAddress As Boolean
            Get
                Return m_RefusedToProvideGarageAddress
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_RefusedToProvideGarageAddress, value, NameOf(RefusedToProvideGarageAddress), True)
            End Set
        End Property

        Public Property LocationOfAccident As ClaimEntity
            Get
                ' On first read, the getter creates a ClaimEntity, sets its Name.TypeId to 2, and
                ' only then calls ResetIsChanged. Running the reset last clears whatever change
                ' state the TypeId assignment left, so the getter always hands back a non-null
                ' entity.
                If m_LocationOfAccident Is Nothing Then
                    m_LocationOfAccident = New ClaimEntity()
                    m_LocationOfAccident.Name.TypeId = 2
                    m_LocationOfAccident.ResetIsChanged()
                End If

                Return m_LocationOfAccident
            End Get
            Set(ByVal value As ClaimEntity)
                ' This setter passes False as the last SetFieldValue argument, as do GarageAddress
                ' and RepairShopAddress, while SalvageYard and the scalar properties pass True.
                ' Keep the same flag when adding a similar entity property.
                SetFieldValue(m_LocationOfAccident, value, NameOf(LocationOfAccident), False)
            End Set
        End Property

        Public Property GarageAddress As ClaimEntity
            Get
                ' Created on first read like LocationOfAccident, but without setting Name.TypeId,
                ' and then reset so the empty entity starts with cleared change state.
                If m_GarageAddress Is Nothing Then
                    m_GarageAddress = New ClaimEntity()
                    m_GarageAddress.ResetIsChanged()
                End If

                Return m_GarageAddress
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_GarageAddress, value, NameOf(GarageAddress), False)
            End Set
        End Property

        Public Property DamageRemarks As String
            Get
                Return m_DamageRemarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DamageRemarks, value, NameOf(DamageRemarks), True)
            End Set
        End Property

        Public Property SalvageLotNumber As String
            Get
                Return m_SalvageLotNumber
            End Get
            Set(value As String)
                SetFieldValue(m_SalvageLotNumber, value, NameOf(SalvageLotNumber), True)
            End Set
        End Property

        Public Property SalvageYard As ClaimEntity
            Get
                ' Created on first read with no TypeId and no ResetIsChanged call, so the new
                ' entity keeps whatever change state its constructor gives it.
                If m_SalvageYard Is Nothing Then
                    m_SalvageYard = New ClaimEntity()
                End If
                Return m_SalvageYard
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_SalvageYard, value, NameOf(SalvageYard), True)
            End Set
        End Property

        Public Property TotalLoss As VehicleTotalLoss
            Get
                ' Returns Nothing until a TotalLoss is assigned. Unlike the entity properties
                ' above, there is no lazy creation, so callers must check for Nothing.
                Return m_TotalLoss
            End Get
            Set(value As VehicleTotalLoss)
                ' TotalLoss, TotalLossId, ImpactInfo and ImpactInfoId write through SetFieldValue2
                ' instead of SetFieldValue, with the same argument order. Keep each nested object
                ' and its id on the same helper.
                SetFieldValue2(m_TotalLoss, value, NameOf(TotalLoss), True)
            End Set
        End Property

        Public Property TotalLossId As Integer
            Get
                Return m_TotalLossId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_TotalLossId, value, NameOf(TotalLossId), True)
            End Set
        End Property

        Public Property ImpactInfo As VehicleImpactInfo
            Get
                ' Like TotalLoss, this can be Nothing, and the matching Children entry then yields
                ' Nothing as well.
                Return m_ImpactInfo
            End Get
            Set(value As VehicleImpactInfo)
                SetFieldValue2(m_ImpactInfo, value, NameOf(ImpactInfo), True)
            End Set
        End Property

        Public Property ImpactInfoId As Integer
            Get
                Return m_ImpactInfoId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ImpactInfoId, value, NameOf(ImpactInfoId), True)
            End Set
        End Property
        Public Property SalvageDate As InsDateTime
            Get
                Return m_SalvageDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_SalvageDate, value, NameOf(SalvageDate), True)
            End Set
        End Property

        Public Property ClaimLossHistoryDispId As Integer
            Get
                Return m_ClaimLossHistoryDispId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossHistoryDispId, value, NameOf(ClaimLossHistoryDispId), True)
            End Set
        End Property

        Public Property AirbagDeployed As Boolean
            Get
                Return m_AirbagDeployed
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AirbagDeployed, value, NameOf(AirbagDeployed), True)
            End Set
        End Property

        Public Property VehicleLocationTypeId As Integer
            Get
                Return m_VehicleLocationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VehicleLocationTypeId, value, NameOf(VehicleLocationTypeId), True)
            End Set
        End Property

        Public Property ACDAppraisalRequest As Appraisal.ACDAppraisalRequest
            Get
                Return m_ACDAppraisalRequest
            End Get
            Set(value As Appraisal.ACDAppraisalRequest)
                SetFieldValue(m_ACDAppraisalRequest, value, NameOf(ACDAppraisalRequest), True)
            End Set
        End Property

        Public Property ClaimBodyTypeId As Integer
            Get
                Return m_ClaimBodyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimBodyTypeId, value, NameOf(ClaimBodyTypeId), True)
            End Set
        End Property

        Public Property ChildRestraintSystemInUseId As Integer
            Get
                Return m_ChildRestraintSystemInUseId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChildRestraintSystemInUseId, value, NameOf(ChildRestraintSystemInUseId), True)
            End Set
        End Property

        Public Property IsProbableTotalLoss As Boolean
            Get
                Return m_IsProbableTotalLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsProbableTotalLoss, value, NameOf(IsProbableTotalLoss), True)
            End Set
        End Property

        ''' <summary>
        ''' The Underwriting is used to update whether Total Loss exists for the current claim
        ''' section which if set to you may not pay this claim. It will prevent
        ''' closing of the claim.
        ''' </summary>
        Public Property NotifyUWTotalLoss As Boolean
            Get
                Return m_NotifyUWTotalLoss
            End Get
            Set(value As Boolean)
                ' The setter hands only m_NotifyUWTotalLoss to SetFieldValue, so
                ' NotifyUWTotalLossLoadOnly keeps its own value when this flag is assigned.
                SetFieldValue(m_NotifyUWTotalLoss, value, NameOf(NotifyUWTotalLoss), True)
            End Set
        End Property

        ''' <summary>
        ''' Only used in UpdateClaim, to prevent adding history if the value hasn't changed.
        ''' </summary>
        Public Property NotifyUWTotalLossLoadOnly As Boolean
            Get
                ' Its field names the same notify_uw_total_loss column as NotifyUWTotalLoss but
                ' passes True as DataField's second argument. It is also a separate DataMember, so
                ' a serialized vehicle carries both values. Since setting NotifyUWTotalLoss leaves
                ' this copy alone, the two can differ after an assignment.
                Return m_NotifyUWTotalLossLoadOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NotifyUWTotalLossLoadOnly, value, NameOf(NotifyUWTotalLossLoadOnly), True)
            End Set
        End Property
        ''' <summary>
        '''  Used to indicate the date the total loss has been checked for the current claim section.
        ''' </summary>
        Public Property TotalLossCheckDate As InsDateTime
            Get
                ' TotalLossCheckDate is stored independently. Nothing in this class sets it when
                ' NotifyUWTotalLoss, TotalLoss or IsProbableTotalLoss changes.
                Return m_TotalLossCheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TotalLossCheckDate, value, NameOf(TotalLossCheckDate), True)
            End Set
        End Property

        Public Property RepairShopAddress As ClaimEntity
            Get
                If m_RepairShopAddress Is Nothing Then
                    m_RepairShopAddress = New ClaimEntity()
                    ' Built the same way as LocationOfAccident: Name.TypeId is set to 2 before
                    ' ResetIsChanged, so the new entity starts with its change state cleared.
                    m_RepairShopAddress.Name.TypeId = 2
                    m_RepairShopAddress.ResetIsChanged()
                End If
                Return m_RepairShopAddress
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_RepairShopAddress, value, NameOf(RepairShopAddress), False)
            End Set
        End Property

#End Region
#Region "Standard Methods"

        Public Overrides Function ToString() As String
            ' IsNew is tested before IsChanged, and Nothing interpolates as an empty string.
            ' VehicleNum 3 gives "VehicleNum: 3(new)" for a new object even if it is changed,
            ' "VehicleNum: 3(changed)" for a changed existing one, and "VehicleNum: 3" otherwise.
            Return $"VehicleNum: {VehicleNum}{If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}"
        End Function


#End Region

#Region "Children"

        ''' <summary>
        ''' This cache is NonSerialized and not a DataMember, so a deserialized vehicle starts with
        ''' it Nothing and rebuilds the list the first time Children is read.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of Vehicle)

        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' The list is built once and cached: it is seeded from MyBase.Children and
                    ' then gets six named entries, each pairing a getter lambda with a setter
                    ' lambda that go through this class's public properties.
                    m_Children = New Children(Of Vehicle)(MyBase.Children)
                    ' Because the getters use the lazy properties, walking these entries creates
                    ' LocationOfAccident, SalvageYard, GarageAddress and RepairShopAddress if
                    ' missing, while TotalLoss and ImpactInfo may come back Nothing. The setters
                    ' route through SetFieldValue or SetFieldValue2 as the properties do.
                    m_Children.Add(Of ClaimEntity)(NameOf(LocationOfAccident), Function(x) x.LocationOfAccident, Sub(x, y) x.LocationOfAccident = y)
                    m_Children.Add(Of ClaimEntity)(NameOf(SalvageYard), Function(x) x.SalvageYard, Sub(x, y) x.SalvageYard = y)
                    m_Children.Add(Of VehicleTotalLoss)(NameOf(TotalLoss), Function(x) x.TotalLoss, Sub(x, y) x.TotalLoss = y)
                    m_Children.Add(Of VehicleImpactInfo)(NameOf(ImpactInfo), Function(x) x.ImpactInfo, Sub(x, y) x.ImpactInfo = y)
                    m_Children.Add(Of ClaimEntity)(NameOf(GarageAddress), Function(x) x.GarageAddress, Sub(x, y) x.GarageAddress = y)
                    m_Children.Add(Of ClaimEntity)(NameOf(RepairShopAddress), Function(x) x.RepairShopAddress, Sub(x, y) x.RepairShopAddress = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "IDataContract Methods"

        ''' <summary>
        ''' Runs just before the data contract serializer writes this object. Every empty or
        ''' whitespace-only value among the twelve string fields becomes Nothing, so
        ''' EmitDefaultValue:=False drops it from the output. Fields are assigned directly,
        ''' bypassing the property setters. Example: a VIN of three spaces becomes Nothing, and no
        ''' VIN element is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Don't serialize blank strings.
            If String.IsNullOrWhiteSpace(m_ExternalRateAttribute) Then m_ExternalRateAttribute = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalUnitIdentifier) Then m_ExternalUnitIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalVehicleBodyStyleDescription) Then m_ExternalVehicleBodyStyleDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalVehicleBodyTypeIdentifier) Then m_ExternalVehicleBodyTypeIdentifier = Nothing
            ' The order of these lines does not matter, since each reads and writes only its own
            ' field.
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_License) Then m_License = Nothing
            If String.IsNullOrWhiteSpace(m_DamageDescription) Then m_DamageDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Color) Then m_Color = Nothing
            If String.IsNullOrWhiteSpace(m_DamageRemarks) Then m_DamageRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_SalvageLotNumber) Then m_SalvageLotNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns every Nothing among the same twelve fields into
        ''' String.Empty. Blank values do not survive the round trip: a VIN of three spaces, or a
        ''' VIN that was Nothing, both end as "" on the live object after serializing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restore empty strings in place of nulls after serializing.
            If m_ExternalRateAttribute Is Nothing Then m_ExternalRateAttribute = String.Empty
            If m_ExternalUnitIdentifier Is Nothing Then m_ExternalUnitIdentifier = String.Empty
            If m_ExternalVehicleBodyStyleDescription Is Nothing Then m_ExternalVehicleBodyStyleDescription = String.Empty
            If m_ExternalVehicleBodyTypeIdentifier Is Nothing Then m_ExternalVehicleBodyTypeIdentifier = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_License Is Nothing Then m_License = String.Empty
            If m_DamageDescription Is Nothing Then m_DamageDescription = String.Empty
            If m_Color Is Nothing Then m_Color = String.Empty
            If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
            If m_SalvageLotNumber Is Nothing Then m_SalvageLotNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A member omitted from the input, which OnSerializing arranges for every blank string,
        ''' leaves its field Nothing after reading. Each field is set to String.Empty here so the
        ''' properties return "" rather than Nothing. Keep the field list identical across all three
        ''' callbacks, or a field would be blanked on write without being restored, or the reverse.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Change serializer behavior to expect empty strings instead of nulls.
            If m_ExternalRateAttribute Is Nothing Then m_ExternalRateAttribute = String.Empty
            If m_ExternalUnitIdentifier Is Nothing Then m_ExternalUnitIdentifier = String.Empty
            If m_ExternalVehicleBodyStyleDescription Is Nothing Then m_ExternalVehicleBodyStyleDescription = String.Empty
            If m_ExternalVehicleBodyTypeIdentifier Is Nothing Then m_ExternalVehicleBodyTypeIdentifier = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
            ' Make, Model and License get the same treatment as VIN; any string field added to the
            ' class needs a matching line here and in both callbacks above.
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_License Is Nothing Then m_License = String.Empty
            If m_DamageDescription Is Nothing Then m_DamageDescription = String.Empty
            If m_Color Is Nothing Then m_Color = String.Empty
            If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
            If m_SalvageLotNumber Is Nothing Then m_SalvageLotNumber = String.Empty
        End Sub

#End Region
    End Class
End Namespace
