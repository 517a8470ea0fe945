' Partial definition of the policy Vehicle that exposes its scalar fields, child collections and
' attached third-party objects as properties backed by m_ fields. Every setter hands the backing
' field, the new value, the property name as a string and a Boolean flag to SetFieldValue, or
' SetFieldValue2 in one case, instead of assigning directly. The flag is True for scalars,
' CreditScore and VehicleHistoryReport, and False for the collections and the other object
' properties. Collection getters create an empty InsCollection on first read, while most
' single-object getters return whatever is stored, which can be Nothing. LinkTable attributes pair
' several collections with named link tables and their column lists.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy
	Partial Public Class Vehicle
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithModifiers, IPDetObjWithPackageUnitNum, IPDetObjWithCoverages, IPDetObjWithTerritoryNum, IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

		''' <summary>
		''' Scalar pattern used throughout: the getter returns the backing field untouched, and the
		''' setter passes the property's own name as a string. Each string in this file equals its
		''' property name, so a rename has to update the string too or the two fall out of step.
		''' </summary>
		Public Property VehicleTitleStatusTypeId As Integer
			Get
				Return m_VehicleTitleStatusTypeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_VehicleTitleStatusTypeId, value, "VehicleTitleStatusTypeId", True)
			End Set
		End Property

		Public Property RegisteredOwnerTypeId As Integer
			Get
				Return m_RegisteredOwnerTypeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_RegisteredOwnerTypeId, value, "RegisteredOwnerTypeId", True)
			End Set
		End Property

		Public Property VehicleInfoLookupIdentifier As Integer
			Get
				Return m_VehicleInfoLookupIdentifier
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupIdentifier, value, "VehicleInfoLookupIdentifier", True)
			End Set
		End Property

		Public Property VehicleInfoLookupTypeId As Integer
			Get
				Return m_VehicleInfoLookupTypeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupTypeId, value, "VehicleInfoLookupTypeId", True)
			End Set
		End Property

		Public Property VehicleInfoLookupIdentifierAux As Integer
			Get
				Return m_VehicleInfoLookupIdentifierAux
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupIdentifierAux, value, "VehicleInfoLookupIdentifierAux", True)
			End Set
		End Property

		Public Property VehicleInfoLookupTypeIdAux As Integer
			Get
				Return m_VehicleInfoLookupTypeIdAux
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupTypeIdAux, value, "VehicleInfoLookupTypeIdAux", True)
			End Set
		End Property

		''' <summary>
		''' Boolean properties follow the same setter pattern with Of Boolean; an unset value reads
		''' as False, the default for the backing field.
		''' </summary>
		Public Property HasClaimSurcharge As Boolean
			Get
				Return m_HasClaimSurcharge
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_HasClaimSurcharge, value, "HasClaimSurcharge", True)
			End Set
		End Property

		Public Property RatedMileage As Integer
			Get
				Return m_RatedMileage
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_RatedMileage, value, "RatedMileage", True)
			End Set
		End Property

		Public Property RCPOSImportedVehicleId As Integer
			Get
				Return m_RCPOSImportedVehicleId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_RCPOSImportedVehicleId, value, "RCPOSImportedVehicleId", True)
			End Set
		End Property

		Public Property AutoDiscoveryTransmissionImportedVehicleId As Integer
			Get
				Return m_AutoDiscoveryTransmissionImportedVehicleId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_AutoDiscoveryTransmissionImportedVehicleId, value, "AutoDiscoveryTransmissionImportedVehicleId", True)
			End Set
		End Property

		''' <summary>
		''' String properties can read as Nothing until set, since the getter applies no default.
		''' </summary>
		Public Property LossRiskPredictionScore As String
			Get
				Return m_LossRiskPredictionScore
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_LossRiskPredictionScore, value, "LossRiskPredictionScore", True)
			End Set
		End Property

		Public Property TrimName As String
			Get
				Return m_TrimName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_TrimName, value, "TrimName", True)
			End Set
		End Property

		Public Property ExemptDMVReporting As Boolean
			Get
				Return m_ExemptDMVReporting
			End Get
			Set(value As Boolean)
				' This is the only setter in this file that calls SetFieldValue2 instead of
				' SetFieldValue; keep that call when editing rather than aligning it with its
				' neighbours.
				Me.SetFieldValue2(Of Boolean)(m_ExemptDMVReporting, value, "ExemptDMVReporting", True)
			End Set
		End Property

		Public Property HasPersonalProperty As Boolean
			Get
				Return m_HasPersonalProperty
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_HasPersonalProperty, value, "HasPersonalProperty", True)
			End Set
		End Property

		''' <summary>
		''' Collection properties pass False as the last argument, unlike the scalar properties
		''' above.
		''' </summary>
		Public Property Motors As InsCollection(Of Motor)
			Get
				' Lazy creation means the getter never returns Nothing, and merely reading Motors
				' on a fresh vehicle creates and stores an empty collection. If the field is ever
				' left as Nothing after a set, the next read replaces it with a new empty
				' collection.
				If m_Motors Is Nothing Then m_Motors = New InsCollection(Of Motor)()
				Return m_Motors
			End Get
			Set(value As InsCollection(Of Motor))
				Me.SetFieldValue(Of InsCollection(Of Motor))(m_Motors, value, "Motors", False)
			End Set
		End Property

		''' <summary>
		''' The first array lists policy_id, policyimage_num and vehicle_num followed by the child's
		''' number column; the second lists further columns, here including coverage and subcoverage
		''' code ids that the other link attributes lack. CoverageExposure tags these coverages with
		''' the vehicle exposure.
		''' </summary>
		<LinkTable("VehicleCoverageLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "coverage_num"}, New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "subcoveragecode_id", "packagepart_num", "last_modified_date"})>
		<CoverageExposure(New CoverageExposureID() {CoverageExposureID.vehicle})>
		Public Property Coverages As InsCollection(Of Coverage) Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
			Get
				If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)()
				Return m_Coverages
			End Get
			Set(value As InsCollection(Of Coverage))
				Me.SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
			End Set
		End Property

		''' <summary>
		''' Same key shape as the coverage link, with additionalinterest_num as the last key column.
		''' </summary>
		<LinkTable("VehicleAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "additionalinterest_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
		Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
			Get
				If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
				Return m_AdditionalInterests
			End Get
			Set(value As InsCollection(Of AdditionalInterest))
				Me.SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
			End Set
		End Property

		Public Property CoverageRatingVersions As InsCollection(Of CoverageRatingVersion)
			Get
				If m_CoverageRatingVersions Is Nothing Then m_CoverageRatingVersions = New InsCollection(Of CoverageRatingVersion)()
				Return m_CoverageRatingVersions
			End Get
			Set(value As InsCollection(Of CoverageRatingVersion))
				Me.SetFieldValue(Of InsCollection(Of CoverageRatingVersion))(m_CoverageRatingVersions, value, "CoverageRatingVersions", False)
			End Set
		End Property

		''' <summary>
		''' Unlike the collections, this getter creates nothing, so callers must handle Nothing
		''' until a value is set.
		''' </summary>
		Public Property VehicleUBICredit As VehicleUBICredit
			Get
				Return m_VehicleUBICredit
			End Get
			Set(value As VehicleUBICredit)
				Me.SetFieldValue(Of VehicleUBICredit)(m_VehicleUBICredit, value, "VehicleUBICredit", False)
			End Set
		End Property

		''' <summary>
		''' GaragingAddress also returns Nothing until set; the territory address below depends on
		''' that case.
		''' </summary>
		Public Property GaragingAddress As GaragedAddress
			Get
				Return m_GaragingAddress
			End Get
			Set(value As GaragedAddress)
				Me.SetFieldValue(Of GaragedAddress)(m_GaragingAddress, value, "GaragingAddress", False)
			End Set
		End Property

		''' <summary>
		''' Private, so it is reachable only through IPDetObjWithTerritoryNum. It returns the
		''' Address held inside GaragingAddress.
		''' </summary>
		Private ReadOnly Property IPDetObjWithTerritoryNum_TerritoryAddress As Address Implements IPDetObjWithTerritoryNum.TerritoryAddress
			Get
				' Starting from Nothing and assigning only when GaragingAddress exists means a
				' vehicle without a garaging address yields Nothing instead of throwing on the
				' member access.
				Dim a As Address = Nothing
				If GaragingAddress IsNot Nothing Then a = GaragingAddress.Address
				Return a
			End Get
		End Property

		''' <summary>
		''' Backs IPDetObjWithModifiers.Modifiers, so code working through that interface sees this
		''' same collection.
		''' </summary>
		<LinkTable("VehicleModifierLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "modifier_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
		Public Property Modifiers As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
			Get
				If m_Modifiers Is Nothing Then m_Modifiers = New InsCollection(Of Modifier)()
				Return m_Modifiers
			End Get
			Set(value As InsCollection(Of Modifier))
				Me.SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, value, "Modifiers", False)
			End Set
		End Property

		Public Property VehicleDriverExclusions As InsCollection(Of VehicleDriverExclusion)
			Get
				If m_VehicleDriverExclusions Is Nothing Then m_VehicleDriverExclusions = New InsCollection(Of VehicleDriverExclusion)()
				Return m_VehicleDriverExclusions
			End Get
			Set(value As InsCollection(Of VehicleDriverExclusion))
				Me.SetFieldValue(Of InsCollection(Of VehicleDriverExclusion))(m_VehicleDriverExclusions, value, "VehicleDriverExclusions", False)
			End Set
		End Property

		Public Property ScheduledItems As InsCollection(Of ScheduledItem)
			Get
				If m_ScheduledItems Is Nothing Then m_ScheduledItems = New InsCollection(Of ScheduledItem)()
				Return m_ScheduledItems
			End Get
			Set(value As InsCollection(Of ScheduledItem))
				Me.SetFieldValue(Of InsCollection(Of ScheduledItem))(m_ScheduledItems, value, "ScheduledItems", False)
			End Set
		End Property

		''' <summary>
		''' The second array here puts last_modified_date before packagepart_num, an order that
		''' differs from the other link attributes, so don't assume column positions match across
		''' them.
		''' </summary>
		<LinkTable("VehiclePolicyUnderwritingLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "policyunderwriting_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
		Public Property PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
			Get
				If m_PolicyUnderwritings Is Nothing Then m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)()
				Return m_PolicyUnderwritings
			End Get
			Set(value As InsCollection(Of PolicyUnderwriting))
				Me.SetFieldValue(Of InsCollection(Of PolicyUnderwriting))(m_PolicyUnderwritings, value, "PolicyUnderwritings", False)
			End Set
		End Property

		''' <summary>
		''' The backing field is m_Trailer and the property is TrailerLists; the string passed to
		''' SetFieldValue is the property name, not the field name.
		''' </summary>
		Public Property TrailerLists As InsCollection(Of Trailer)
			Get
				If m_Trailer Is Nothing Then m_Trailer = New InsCollection(Of Trailer)()
				Return m_Trailer
			End Get
			Set(value As InsCollection(Of Trailer))
				Me.SetFieldValue(Of InsCollection(Of Trailer))(m_Trailer, value, "TrailerLists", False)
			End Set
		End Property

		Public Property MotorcycleLayups As InsCollection(Of MotorcycleLayup)
			Get
				If m_MotorcycleLayups Is Nothing Then m_MotorcycleLayups = New InsCollection(Of MotorcycleLayup)()
				Return m_MotorcycleLayups
			End Get
			Set(value As InsCollection(Of MotorcycleLayup))
				Me.SetFieldValue(Of InsCollection(Of MotorcycleLayup))(m_MotorcycleLayups, value, "MotorcycleLayups", False)
			End Set
		End Property

		''' <summary>
		''' PersonalProperty is not lazily created and can read as Nothing, independently of the
		''' HasPersonalProperty flag, which is stored separately.
		''' </summary>
		Public Property PersonalProperty As PersonalProperty
			Get
				Return m_PersonalProperty
			End Get
			Set(value As PersonalProperty)
				Me.SetFieldValue(Of PersonalProperty)(m_PersonalProperty, value, "PersonalProperty", False)
			End Set
		End Property

		''' <summary>
		''' The backing field is m_ExcessLimit; the name passed to SetFieldValue is the plural
		''' property name.
		''' </summary>
		Public Property ExcessLimits As InsCollection(Of ExcessLimit)
			Get
				If m_ExcessLimit Is Nothing Then m_ExcessLimit = New InsCollection(Of ExcessLimit)()
				Return m_ExcessLimit
			End Get
			Set(value As InsCollection(Of ExcessLimit))
				Me.SetFieldValue(Of InsCollection(Of ExcessLimit))(m_ExcessLimit, value, "ExcessLimits", False)
			End Set
		End Property

		Public Property VehicleNonOwnedItems As InsCollection(Of VehicleNonOwned)
			Get
				If m_VehicleNonOwnedItems Is Nothing Then m_VehicleNonOwnedItems = New InsCollection(Of VehicleNonOwned)()
				Return m_VehicleNonOwnedItems
			End Get
			Set(value As InsCollection(Of VehicleNonOwned))
				Me.SetFieldValue(Of InsCollection(Of VehicleNonOwned))(m_VehicleNonOwnedItems, value, "VehicleNonOwnedItems", False)
			End Set
		End Property

		''' <summary>
		''' VehicleRatingData has no default and returns Nothing until assigned.
		''' </summary>
		Public Property VehicleRatingData As VehicleRatingData
			Get
				Return m_VehicleRatingData
			End Get
			Set(value As VehicleRatingData)
				Me.SetFieldValue(Of VehicleRatingData)(m_VehicleRatingData, value, "VehicleRatingData", False)
			End Set
		End Property

		Public Property VehicleSymbols As InsCollection(Of VehicleSymbol)
			Get
				If m_VehicleSymbols Is Nothing Then m_VehicleSymbols = New InsCollection(Of VehicleSymbol)()
				Return m_VehicleSymbols
			End Get
			Set(value As InsCollection(Of VehicleSymbol))
				Me.SetFieldValue(Of InsCollection(Of VehicleSymbol))(m_VehicleSymbols, value, "VehicleSymbols", False)
			End Set
		End Property

		''' <summary>
		''' This link has five key columns, adding locationinsightcoverage_id after the score
		''' number. Its second array has only three entries and omits added_date and
		''' last_modified_date.
		''' </summary>
		<LinkTable("VehicleLocationInsightAddressScoreLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "locationinsightaddressscore_num", "locationinsightcoverage_id"}, New String() {"detailstatuscode_id", "pcadded_date", "packagepart_num"})>
		Public Property LocationInsightAddressScores As InsCollection(Of LocationInsightAddressScore)
			Get
				If m_LocationInsightAddressScores Is Nothing Then m_LocationInsightAddressScores = New InsCollection(Of LocationInsightAddressScore)()
				Return m_LocationInsightAddressScores
			End Get
			Set(value As InsCollection(Of LocationInsightAddressScore))
				Me.SetFieldValue(Of InsCollection(Of LocationInsightAddressScore))(m_LocationInsightAddressScores, value, "LocationInsightAddressScores", False)
			End Set
		End Property

		''' <summary>
		''' CreditScore is the only single-object property here with a LinkTable attribute and a
		''' lazily created value.
		''' </summary>
		<LinkTable("VehicleCreditScoreLink", New String() {"policy_id", "policyimage_num", "vehicle_num", "creditscore_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
		Public Property CreditScore As Diamond.Common.Objects.ThirdParty.CreditScore
			Get
				' A new CreditScore has ResetIsChanged called on it before it is stored and
				' returned. The object that a plain read creates therefore starts with its changed
				' state reset, which the collection getters don't do for their new instances.
				If m_CreditScore Is Nothing Then
					m_CreditScore = New Diamond.Common.Objects.ThirdParty.CreditScore()
					m_CreditScore.ResetIsChanged()
				End If
				Return m_CreditScore
			End Get
			Set(value As Diamond.Common.Objects.ThirdParty.CreditScore)
				' Unlike the other object and collection setters, this one passes True, matching
				' the scalar properties.
				Me.SetFieldValue(Of Diamond.Common.Objects.ThirdParty.CreditScore)(m_CreditScore, value, "CreditScore", True)
			End Set
		End Property

		''' <summary>
		''' No lazy creation here, so the report reads as Nothing until set; its setter passes True
		''' like CreditScore.
		''' </summary>
		Public Property VehicleHistoryReport As Diamond.Common.Objects.ThirdParty.VehicleHistoryReport
			Get
				Return m_VehicleHistoryReport
			End Get
			Set(value As Diamond.Common.Objects.ThirdParty.VehicleHistoryReport)
				Me.SetFieldValue(Of Diamond.Common.Objects.ThirdParty.VehicleHistoryReport)(m_VehicleHistoryReport, value, "VehicleHistoryReport", True)
			End Set
		End Property

		''' <summary>
		''' VINtelligenceData and AutoInfoVINSearchData both return the stored value as is, possibly
		''' Nothing, and their setters pass False.
		''' </summary>
		Public Property VINtelligenceData As VINtelligenceData
			Get
				Return m_VINtelligenceData
			End Get
			Set(value As VINtelligenceData)
				Me.SetFieldValue(Of VINtelligenceData)(m_VINtelligenceData, value, "VINtelligenceData", False)
			End Set
		End Property

		Public Property AutoInfoVINSearchData As Diamond.Common.Objects.ThirdParty.AutoInfoVINSearchData
			Get
				Return m_AutoInfoVINSearchData
			End Get
			Set(value As Diamond.Common.Objects.ThirdParty.AutoInfoVINSearchData)
				Me.SetFieldValue(Of Diamond.Common.Objects.ThirdParty.AutoInfoVINSearchData)(m_AutoInfoVINSearchData, value, "AutoInfoVINSearchData", False)
			End Set
		End Property

		''' <summary>
		''' The Obsolete attribute makes any use of these properties produce a compiler warning, but
		''' the get and set bodies still follow the normal scalar pattern, so values assigned
		''' through them are stored like any other field.
		''' </summary>
		<Obsolete("Duplicate field; will be removed in 515")>
		Public Property PrincipalDriverPercentage2 As Integer
			Get
				Return m_PrincipalDriverPercentage2
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_PrincipalDriverPercentage2, value, "PrincipalDriverPercentage2", True)
			End Set
		End Property

		<Obsolete("Duplicate field; will be removed in 515")>
		Public Property Occasional1DriverPercentage2 As Integer
			Get
				Return m_Occasional1DriverPercentage2
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_Occasional1DriverPercentage2, value, "Occasional1DriverPercentage2", True)
			End Set
		End Property

		<Obsolete("Duplicate field; will be removed in 515")>
		Public Property Occasional2DriverPercentage2 As Integer
			Get
				Return m_Occasional2DriverPercentage2
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_Occasional2DriverPercentage2, value, "Occasional2DriverPercentage2", True)
			End Set
		End Property

		<Obsolete("Duplicate field; will be removed in 515")>
		Public Property Occasional3DriverPercentage2 As Integer
			Get
				Return m_Occasional3DriverPercentage2
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_Occasional3DriverPercentage2, value, "Occasional3DriverPercentage2", True)
			End Set
		End Property

		''' <summary>
		''' Still a full read-write property despite the Obsolete attribute; its setter passes the
		''' string AntiTheftDiscount2 and True like the other scalars.
		''' </summary>
		<Obsolete("Obsolete; will be removed in 515, use AntiTheftDiscount instead")>
		Public Property AntiTheftDiscount2 As Boolean
			Get
				Return m_AntiTheftDiscount2
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_AntiTheftDiscount2, value, "AntiTheftDiscount2", True)
			End Set
		End Property

		''' <summary>
		''' CompanyCar keeps its own backing field, m_CompanyCar, and the setter passes the string
		''' CompanyCar.
		''' </summary>
		<Obsolete("Obsolete, will be removed in 515, Use CompanyAuto instead.")>
		Public Property CompanyCar As Boolean
			Get
				Return m_CompanyCar
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_CompanyCar, value, "CompanyCar", True)
			End Set
		End Property


		''' <summary>
		''' VinOverride is stored in m_VinOverride, and the setter passes the string VinOverride.
		''' </summary>
		<Obsolete("Duplicate field, will be removed in 515; Use OverrideVin")>
		Public Property VinOverride As Boolean
			Get
				Return m_VinOverride
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_VinOverride, value, "VinOverride", True)
			End Set
		End Property

	End Class
End Namespace
