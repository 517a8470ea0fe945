' Exposes a vehicle's child objects to generic code through a lazily built, name-keyed registry,
' and normalizes blank data just before the vehicle is serialized. The Children getter builds the
' registry on first use and caches it. Each child property is recorded under a string name with a
' getter and a setter lambda, so callers can read or replace motors, coverages, addresses and
' similar children without referencing Vehicle's members directly. The OnSerializing callback runs
' when serialization starts, sets whitespace-only string fields to Nothing and unsets empty date
' fields. Both parts work only on the vehicle's own backing fields and properties.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces
Imports System.ServiceModel
Imports Diamond.Common.Extensions
Imports Diamond.Common.Objects.Interfaces.IPolicyDetailObject
Imports Diamond.Common.Objects.NonPolicy
Imports Microsoft.VisualBasic

Namespace Objects.Policy
    Partial Public Class Vehicle
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithModifiers, IPDetObjWithPackageUnitNum, IPDetObjWithCoverages, IPDetObjWithTerritoryNum, IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

#Region "Children"
        ''' <summary>
        ''' Overrides the base member so that code walking a policy tree can find every child of a
        ''' vehicle by name. The declared return type is the base Children, but the instance built
        ''' here is Children(Of Vehicle), so every registration's lambdas receive a Vehicle as x.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The registry is created only on the first read. Later reads skip the whole block
                ' and return the cached instance, so the 21 Add calls below run once per Vehicle
                ' object. None of the lambdas use Me; each acts on whatever vehicle is passed in
                ' as x.
                If m_Children Is Nothing Then
                    ' MyBase.Children is read here, while m_Children is still Nothing, and passed
                    ' to the new registry's constructor. Reading Me.Children at this point would
                    ' re-enter this getter, find m_Children still unset, and recurse without end.
                    m_Children = New Children(Of Vehicle)(MyBase.Children)

                    ' Each Add pairs a lookup name with a getter and a setter for one Vehicle
                    ' property. In every registration in this getter, the name string is spelled
                    ' exactly like the property that the lambdas touch. The setter assigns the
                    ' whole value, so generic code can swap in a new Motors collection rather than
                    ' only editing the existing one.
                    m_Children.Add(Of InsCollection(Of Motor))("Motors", Function(x)
                                                                             Return x.Motors
                                                                         End Function, Sub(x, y)
                                                                                           x.Motors = y
                                                                                       End Sub)
                    ' The type argument fixes the type the getter returns and the type of y in the
                    ' setter. For Coverages both are InsCollection(Of Coverage), the same as the
                    ' property.
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x)


                                                                                   Return x.Coverages
                                                                               End Function, Sub(x, y)
                                                                                                 x.Coverages = y
                                                                                             End Sub)


                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x)
                                                                         Return x.AdditionalInterests
                                                                     End Function, Sub(x, y)
                                                                                       x.AdditionalInterests = y
                                                                                   End Sub)

                    ' CoverageRatingVersions is registered like any other collection child. Code
                    ' that enumerates the registry reaches it in the same way as Motors or
                    ' Coverages.
                    m_Children.Add(Of InsCollection(Of CoverageRatingVersion))("CoverageRatingVersions", Function(x)
                                                                             Return x.CoverageRatingVersions
                                                                         End Function, Sub(x, y)
                                                                                           x.CoverageRatingVersions = y
                                                                                       End Sub)
                    ' Not every entry is a collection. GaragingAddress registers a single
                    ' GaragedAddress object. Across this getter there are seven single-object
                    ' entries and fourteen collection entries, and code that reads the registry
                    ' sees both shapes.
                    m_Children.Add(Of GaragedAddress)("GaragingAddress", Function(x)
                                                                             Return x.GaragingAddress
                                                                         End Function, Sub(x, y)
                                                                                           x.GaragingAddress = y
                                                                                       End Sub)
                    m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x)
                                                                                   Return x.Modifiers
                                                                               End Function, Sub(x, y)
                                                                                                 x.Modifiers = y
                                                                                             End Sub)
                    ' VehicleDriverExclusions follows the same pattern: name, getter and
                    ' whole-value setter, all tied to the property of the same name.
                    m_Children.Add(Of InsCollection(Of VehicleDriverExclusion))("VehicleDriverExclusions", Function(x)
                                                                             Return x.VehicleDriverExclusions
                                                                         End Function, Sub(x, y)
                                                                                           x.VehicleDriverExclusions = y
                                                                                       End Sub)
                    m_Children.Add(Of InsCollection(Of ScheduledItem))("ScheduledItems", Function(x)
                                                                            Return x.ScheduledItems
                                                                        End Function, Sub(x, y)
                                                                                          x.ScheduledItems = y
                                                                                      End Sub)
                    m_Children.Add(Of InsCollection(Of PolicyUnderwriting))("PolicyUnderwritings", Function(x)
                                                                                                       Return x.PolicyUnderwritings
                                                                                                   End Function, Sub(x, y)
                                                                                                                     x.PolicyUnderwritings = y
                                                                                                                 End Sub)

                    ' The lookup name is TrailerLists, matching the property, while the element
                    ' type is Trailer. Code that looks this child up must use the plural name
                    ' exactly as written here.
                    m_Children.Add(Of InsCollection(Of Trailer))("TrailerLists", Function(x)
                                                                                     Return x.TrailerLists
                                                                                 End Function, Sub(x, y)
                                                                                                   x.TrailerLists = y
                                                                                               End Sub)

                    ' MotorcycleLayups is a collection child. It is separate from the layup begin
                    ' and end date fields that the serialization callback below clears.
                    m_Children.Add(Of InsCollection(Of MotorcycleLayup))("MotorcycleLayups", Function(x)
                                                                                                 Return x.MotorcycleLayups
                                                                                             End Function, Sub(x, y)
                                                                                                               x.MotorcycleLayups = y
                                                                                                           End Sub)
                    ' PersonalProperty is a single object, not a collection. Its setter replaces
                    ' the vehicle's one PersonalProperty value.
                    m_Children.Add(Of PersonalProperty)("PersonalProperty", Function(x)
                                                                                Return x.PersonalProperty
                                                                            End Function, Sub(x, y)
                                                                                              x.PersonalProperty = y
                                                                                          End Sub)

                    m_Children.Add(Of InsCollection(Of ExcessLimit))("ExcessLimits", Function(x)
                                                                                         Return x.ExcessLimits
                                                                                     End Function, Sub(x, y)
                                                                                                       x.ExcessLimits = y
                                                                                                   End Sub)

                    ' The registered name VehicleNonOwnedItems matches the property name, while
                    ' the element type is VehicleNonOwned.
                    m_Children.Add(Of InsCollection(Of VehicleNonOwned))("VehicleNonOwnedItems", Function(x)
                                                                                                     Return x.VehicleNonOwnedItems
                                                                                                 End Function, Sub(x, y)
                                                                                                                   x.VehicleNonOwnedItems = y
                                                                                                               End Sub)

                    ' VehicleRatingData is another single-object child. Its getter can return
                    ' whatever the property currently holds, including Nothing, and the registry
                    ' passes that along.
                    m_Children.Add(Of VehicleRatingData)("VehicleRatingData", Function(x)
                                                                                  Return x.VehicleRatingData
                                                                              End Function, Sub(x, y)
                                                                                                x.VehicleRatingData = y
                                                                                            End Sub)

                    m_Children.Add(Of InsCollection(Of VehicleSymbol))("VehicleSymbols", Function(x)
                                                                                             Return x.VehicleSymbols
                                                                                         End Function, Sub(x, y)
                                                                                                           x.VehicleSymbols = y
                                                                                                       End Sub)

                    ' LocationInsightAddressScores is registered as a collection of
                    ' LocationInsightAddressScore, under the same name as the property.
                    m_Children.Add(Of InsCollection(Of LocationInsightAddressScore))("LocationInsightAddressScores", Function(x)
                                                                                                                         Return x.LocationInsightAddressScores
                                                                                                                     End Function, Sub(x, y)
                                                                                                                                       x.LocationInsightAddressScores = y
                                                                                                                                   End Sub)
                    ' CreditScore, VehicleHistoryReport and AutoInfoVINSearchData are referenced
                    ' through the ThirdParty namespace. VINtelligenceData is referenced without
                    ' that qualifier. All four are single-object children.
                    m_Children.Add(Of ThirdParty.CreditScore)("CreditScore", Function(x)
                                                                                 Return x.CreditScore
                                                                             End Function, Sub(x, y)
                                                                                               x.CreditScore = y
                                                                                           End Sub)
                    m_Children.Add(Of ThirdParty.VehicleHistoryReport)("VehicleHistoryReport", Function(x)
                                                                                                   Return x.VehicleHistoryReport
                                                                                               End Function, Sub(x, y)
                                                                                                                 x.VehicleHistoryReport = y
                                                                                                             End Sub)
                    m_Children.Add(Of VINtelligenceData)("VINtelligenceData", Function(x)
                                                                                  Return x.VINtelligenceData
                                                                              End Function, Sub(x, y)
                                                                                                x.VINtelligenceData = y
                                                                                            End Sub)
                    ' This is the last registration. A new child property on Vehicle becomes
                    ' visible to registry-based code only if another Add is placed inside this
                    ' block, because the block runs only once per instance.
                    m_Children.Add(Of ThirdParty.AutoInfoVINSearchData)("AutoInfoVINSearchData", Function(x)
                                                                                                     Return x.AutoInfoVINSearchData
                                                                                                 End Function, Sub(x, y)
                                                                                                                   x.AutoInfoVINSearchData = y
                                                                                                               End Sub)
                End If

                ' This line runs on every call, whether or not the block above executed. All
                ' callers share the same registry instance for a given vehicle.
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization"
        ''' <summary>
        ''' The OnSerializing attribute makes serializers that honour serialization callbacks, such
        ''' as DataContractSerializer, call this method before the vehicle's members are written.
        ''' The method changes the live object itself. After serialization, the in-memory vehicle
        ''' still holds Nothing wherever it held blank text before.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace is true for Nothing, an empty string and strings made only
            ' of whitespace. For example, "   " becomes Nothing, while " Dent " is kept unchanged
            ' and is not trimmed. Assigning Nothing to a field that is already Nothing has no
            ' effect, so the check is harmless for unset fields.
            If String.IsNullOrWhiteSpace(m_DamageRemarks) Then m_DamageRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalId) Then m_ExternalId = Nothing
            If String.IsNullOrWhiteSpace(m_PassiveRestraintPercentage) Then m_PassiveRestraintPercentage = Nothing
            If String.IsNullOrWhiteSpace(m_AntiLockPercentage) Then m_AntiLockPercentage = Nothing
            ' The VIN follows the same rule. A blank VIN is written as a missing value rather than
            ' as whitespace, and a real VIN passes through untouched.
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            If String.IsNullOrWhiteSpace(m_AntiTheftPercentage) Then m_AntiTheftPercentage = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            ' The percentage fields are held as text. A value such as "15" is left alone, and no
            ' numeric parsing or range check happens here.
            If String.IsNullOrWhiteSpace(m_MultiCarPercentage) Then m_MultiCarPercentage = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleType) Then m_VehicleType = Nothing
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
            ' Cylinders and, further down, SeatingCapacity are also strings. Only blankness is
            ' tested, so non-numeric text is written as it is.
            If String.IsNullOrWhiteSpace(m_Cylinders) Then m_Cylinders = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCode) Then m_ClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessUseDescription) Then m_BusinessUseDescription = Nothing
            ' Each line checks and clears one field on its own. None depends on another, so the
            ' order of these lines does not affect the result, and a new string field can be added
            ' anywhere in the list.
            If String.IsNullOrWhiteSpace(m_WarpId) Then m_WarpId = Nothing
            If String.IsNullOrWhiteSpace(m_License) Then m_License = Nothing
            If String.IsNullOrWhiteSpace(m_DayLightPercentage) Then m_DayLightPercentage = Nothing
            If String.IsNullOrWhiteSpace(m_ExcessRateReason) Then m_ExcessRateReason = Nothing
            If String.IsNullOrWhiteSpace(m_Class) Then m_Class = Nothing
            If String.IsNullOrWhiteSpace(m_SeatingCapacity) Then m_SeatingCapacity = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
            ' ExtendedPropertiesXml is cleared only when blank. Non-blank XML text is passed
            ' through without being parsed or validated.
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
            If String.IsNullOrWhiteSpace(m_TitleholderInfo) Then m_TitleholderInfo = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilityClassCode) Then m_LiabilityClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_PhysicalDamageClassCode) Then m_PhysicalDamageClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_PersonalPropertyDescription) Then m_PersonalPropertyDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AccessoriesDescription) Then m_AccessoriesDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AccidentDescription) Then m_AccidentDescription = Nothing
            ' The class code fields for class 1, class 2, ice, jet drive and tow each get the same
            ' independent blank-to-Nothing treatment. Clearing one has no effect on the others.
            If String.IsNullOrWhiteSpace(m_ClassCodeClass2Length) Then m_ClassCodeClass2Length = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeClass2WatercraftType) Then m_ClassCodeClass2WatercraftType = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeClass1Length) Then m_ClassCodeClass1Length = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeClass1WatercraftType) Then m_ClassCodeClass1WatercraftType = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeIce) Then m_ClassCodeIce = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeJetDrive) Then m_ClassCodeJetDrive = Nothing
            If String.IsNullOrWhiteSpace(m_ClassCodeTowAndEr) Then m_ClassCodeTowAndEr = Nothing
            ' The four consent-to-rate fields are handled separately. A blank liability value
            ' becomes Nothing even when the matching physical damage value is filled in.
            If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedLiability) Then m_ConsentToRateEliminatedLiability = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedPhysicalDamage) Then m_ConsentToRateEliminatedPhysicalDamage = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedLiability) Then m_ConsentToRateInvolvedLiability = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedPhysicalDamage) Then m_ConsentToRateInvolvedPhysicalDamage = Nothing
            ' The hull fields and the "other" description fields below follow the same pattern.
            ' Every field keeps its non-blank text as it is.
            If String.IsNullOrWhiteSpace(m_HullLength) Then m_HullLength = Nothing
            If String.IsNullOrWhiteSpace(m_HullManufacturer) Then m_HullManufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_HullModel) Then m_HullModel = Nothing
            If String.IsNullOrWhiteSpace(m_HullSerialNumber) Then m_HullSerialNumber = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilityDescription) Then m_LiabilityDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherFuelTankDescription) Then m_OtherFuelTankDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherHullDescription) Then m_OtherHullDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherHullDesignDescription) Then m_OtherHullDesignDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherHullMaterialDescription) Then m_OtherHullMaterialDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherMotorDescription) Then m_OtherMotorDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherNavigation) Then m_OtherNavigation = Nothing
            If String.IsNullOrWhiteSpace(m_OtherPowerDescription) Then m_OtherPowerDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PhysicalDamageDescription) Then m_PhysicalDamageDescription = Nothing
            ' The trailer manufacturer, model and serial number strings on the vehicle are cleared
            ' independently of the TrailerLists child collection registered above. That collection
            ' is not touched by this callback.
            If String.IsNullOrWhiteSpace(m_TrailerManufacturer) Then m_TrailerManufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_TrailerModel) Then m_TrailerModel = Nothing
            If String.IsNullOrWhiteSpace(m_TrailerSerialNumber) Then m_TrailerSerialNumber = Nothing
            ' LicensePlateNumber and License are distinct fields, and each gets its own check.
            If String.IsNullOrWhiteSpace(m_LicensePlateNumber) Then m_LicensePlateNumber = Nothing
            If String.IsNullOrWhiteSpace(m_FurnishedName) Then m_FurnishedName = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingDescription) Then m_IndividualRiskFilingDescription = Nothing
            If String.IsNullOrWhiteSpace(m_LiabilityCircularNumber) Then m_LiabilityCircularNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Height) Then m_Height = Nothing
            If String.IsNullOrWhiteSpace(m_LpmpCircularIndicator) Then m_LpmpCircularIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_CircularNumber) Then m_CircularNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PerformanceInfo) Then m_PerformanceInfo = Nothing
            If String.IsNullOrWhiteSpace(m_StabilityInfo) Then m_StabilityInfo = Nothing
            If String.IsNullOrWhiteSpace(m_TonnageInfo) Then m_TonnageInfo = Nothing
            If String.IsNullOrWhiteSpace(m_PayloadCapacity) Then m_PayloadCapacity = Nothing
            ' ISOBodyStyle, Description and the external identifiers below are normalized in the
            ' same way before the vehicle is written.
            If String.IsNullOrWhiteSpace(m_ISOBodyStyle) Then m_ISOBodyStyle = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalVehicleBodyStyleDscr) Then m_ExternalVehicleBodyStyleDscr = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalVehicleBodyTypeId) Then m_ExternalVehicleBodyTypeId = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalUnitId) Then m_ExternalUnitId = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalRateAttribute) Then m_ExternalRateAttribute = Nothing
            If String.IsNullOrWhiteSpace(m_LeasingCompany) Then m_LeasingCompany = Nothing
            If String.IsNullOrWhiteSpace(m_LossRiskPredictionScore) Then m_LossRiskPredictionScore = Nothing
            ' TrimName is the last string field handled. Any string field not listed in this
            ' method is serialized as it stands, blank or not.
            If String.IsNullOrWhiteSpace(m_TrimName) Then m_TrimName = Nothing

            ' The date fields are handled after the strings. Any date that reports IsEmpty is
            ' switched to its unset state with SetToNothing, and non-empty dates are left
            ' unchanged.
            If m_MotorcycleLayupBeginDate.IsEmpty Then m_MotorcycleLayupBeginDate.SetToNothing
            If m_MotorcycleLayupEndDate.IsEmpty Then m_MotorcycleLayupEndDate.SetToNothing
            If m_PurchasedDate.IsEmpty Then m_PurchasedDate.SetToNothing
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing
            If m_OdometerDate.IsEmpty Then m_OdometerDate.SetToNothing
            If m_PhotoInspectionDate.IsEmpty Then m_PhotoInspectionDate.SetToNothing
            ' LPMPSymbolDistribution_Date is checked in the same way as the other dates, whatever
            ' the underscore in its name.
            If m_LPMPSymbolDistribution_Date.IsEmpty Then m_LPMPSymbolDistribution_Date.SetToNothing
            If m_FirstAddedDate.IsEmpty Then m_FirstAddedDate.SetToNothing
            ' BrandedTitleDate is the last field normalized. After this line returns, the
            ' serializer reads the adjusted fields.
            If m_BrandedTitleDate.IsEmpty Then m_BrandedTitleDate.SetToNothing

        End Sub

#End Region

    End Class
End Namespace
