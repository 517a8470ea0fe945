' Declares the shared enumerations that are exchanged through WCF-style data contracts. Each type
' carries DataContract with an explicit Name, so the contract name stays fixed even if the VB type
' is renamed. Each member carries EnumMember with a Value string, and DataContractSerializer
' writes and reads that string rather than the member name or its Integer value. None of the
' members has an explicit numeric initializer, so each Integer value is its position in the
' declaration, starting at 0. Where the Value strings skip or start away from 0, the wire value
' and the Integer value of the same member differ.
Imports System.Runtime.Serialization

Namespace Enums

    ''' <summary>
    ''' The Value strings run from "1" to "115" with gaps, while the Integer values run from 0 with
    ''' no gaps. Deserializing any string that is not listed, such as "2" or "38", fails with a
    ''' SerializationException, and so does serializing a numeric value that matches no member. Code
    ''' that persists CInt of a KeyType, or builds one with CType from a stored number, is therefore
    ''' on a different scale from the serialized form.
    ''' </summary>
    <Serializable, DataContract(Name:="KeyType")>
    Public Enum KeyType
        ''' <summary>
        ''' Policy is the enum's zero value, so a KeyType field that was never assigned is Policy
        ''' and serializes as "1".
        ''' </summary>
        <EnumMember(Value:="1")> Policy                              '"Diamonds.PolicyDataContract"
        <EnumMember(Value:="6")> PolicyHistoryDetail
        <EnumMember(Value:="7")> PolicyHistorySummary

        ''' <summary>
        ''' Company has Integer value 3 but serializes as "8". Phone below has Integer value 8, so
        ''' CType(8, KeyType) gives Phone, while the wire string "8" deserializes to Company.
        ''' </summary>
        <EnumMember(Value:="8")> Company                             '"Diamonds.CompanyDataContract"
        <EnumMember(Value:="9")> ComPanyStateLob                     '"Diamonds.CompanyStateLobDataContract"
        <EnumMember(Value:="10")> Version                            '"Diamonds.StateFilingDataContract"
        ''' <summary>
        ''' Agency has Integer value 6, yet the wire string "6" belongs to PolicyHistoryDetail. This
        ''' is another case where a number read from storage must be matched to the right scale
        ''' before conversion.
        ''' </summary>
        <EnumMember(Value:="11")> Agency                             '"Diamonds.AgencyDataContract"
        <EnumMember(Value:="12")> CompanyStateLobAgency              '"Diamonds.CompanyStateLobAgencyDataContract"

        <EnumMember(Value:="13")> Phone                              '"Diamonds.PhoneDataContract"
        <EnumMember(Value:="14")> ClaimsPersonnel                    '"Diamonds.BusinessInformationDataContract"
        <EnumMember(Value:="15")> ClaimsPersonnel_Lookup             '"Diamonds.ProducerLookupDataContract"
        <EnumMember(Value:="16")> AgencyProducer                     '"Diamonds.AgencyProducerDataContract"
        <EnumMember(Value:="17")> OtherCarrier                       '"Diamonds.PolicyCarrierDataContract"
        <EnumMember(Value:="18")> ClaimsCatastropheList              '"Diamonds.CatastropheLookupDataContract"
        <EnumMember(Value:="19")> ClaimsCatastropheEdit              '"Diamonds.CatastropheEditDataContract"
        <EnumMember(Value:="20")> Validation                         '"Diamonds.ValidationDataContract"
        <EnumMember(Value:="21")> ClaimsFinancials                   '"Diamonds.ClaimFinancialDataContract"
        <EnumMember(Value:="22")> ClaimsClaimant                     '"Diamonds.ClaimantDataContract"
        <EnumMember(Value:="23")> ClaimsFeature                      '"Diamonds.ClaimFeatureDataContract"
        <EnumMember(Value:="24")> ClaimsTransactions                 '"Diamonds.TransactionDetailsDataContract"
        <EnumMember(Value:="25")> AuthorityGroup                     '"Diamonds.AuthorityGroupDataContract"
        <EnumMember(Value:="26")> Authority                          '"Diamonds.AuthorityDataContract"
        <EnumMember(Value:="27")> Branch                             '"Diamonds.BranchDataContract"
        <EnumMember(Value:="28")> Department                         '"Diamonds.DepartmentDataContract"
        <EnumMember(Value:="29")> UserType                           '"Diamonds.UserTypeDataContract"
        <EnumMember(Value:="30")> UserTypeAuthority                  '"Diamonds.UserTypeAuthorityDataContract"
        <EnumMember(Value:="31")> Users                              '"Diamonds.UserDataContract"
        <EnumMember(Value:="32")> UsersAuthority                     '"Diamonds.UserAuthoritiesDataContract"
        <EnumMember(Value:="33")> ClaimsTransactionPayees            '"Diamonds.TransactionPayeeDataContract"
        <EnumMember(Value:="34")> BillingStatement                   '"Diamonds.AccountStatementDataContract"
        <EnumMember(Value:="35")> BillingFuture                      '"Diamonds.AccountFutureBillDataContract"
        <EnumMember(Value:="36")> BillingAR                          '"Diamonds.AccountARDataContract"
        ''' <summary>
        ''' BillingDetail has Integer value 32 and wire value "37", and BillingHistory after it
        ''' jumps to "39" with Integer value 33. Because no member declares "38", that string is
        ''' rejected on deserialization.
        ''' </summary>
        <EnumMember(Value:="37")> BillingDetail                      '"Diamonds.AccountDetailDataContract"
        <EnumMember(Value:="39")> BillingHistory                     '"Diamonds.AccountHistoryDataContract"
        <EnumMember(Value:="40")> ClaimsPayeeList                    '"Diamonds.PayeeLookupDataContract"
        <EnumMember(Value:="41")> ClaimExposureVersion               '"Diamonds.ClaimExposureVersionDataContract"
        <EnumMember(Value:="42")> CoverageCodeVersion                '"Diamonds.PolicyCoverageVersionDataContract"
        <EnumMember(Value:="43")> CoverageCodeVersionLimit           '"Diamonds.PolicyCoverageVersionLimitDataContract"
        <EnumMember(Value:="44")> PolicyTermVersion                  '"Diamonds.PolicyTermVersionDataContract"
        <EnumMember(Value:="45")> DriverViolations                   '"Diamonds.DriverViolationsDataContract"
        <EnumMember(Value:="46")> AdditionalInterest                 '"Diamonds.AdditionalInterestDataContract"

        <EnumMember(Value:="47")> POBCBOP                            '"Diamonds.PolicyCBOPDataContract"
        <EnumMember(Value:="48")> BOPLocation                        '"Diamonds.PolicyLocationDataContract"
        <EnumMember(Value:="49")> BOPBuildingValue                   '"Diamonds.BuildingLocationDataContract"
        <EnumMember(Value:="50")> BOPBuildingLimit                   '"Diamonds.CoverageLimitDataContract"
        <EnumMember(Value:="51")> BOPBuildingAge                     '"Diamonds.BuildingAgeListDataContract"
        ''' <summary>
        ''' Two members can share the same contract name in their trailing notes, as
        ''' BOPBuildingCrime and BOPBuildingCrime2 do. They still stay distinct on the wire only
        ''' because their Value strings differ, "52" and "58".
        ''' </summary>
        <EnumMember(Value:="52")> BOPBuildingCrime                   '"Diamonds.BuildingCrimeDataContract"
        <EnumMember(Value:="53")> BOPBuildingCoverage                '"Diamonds.BuildingCoverageDataContract"
        <EnumMember(Value:="54")> BOPLocationBuilding                '"Diamonds.PolicyBuildingDataContract"

        <EnumMember(Value:="55")> ClaimsForPolicy                    '"Diamonds.ClaimSummaryDataContract"
        <EnumMember(Value:="56")> BOPCBOPCoverage                    '"Diamonds.CBOPCoverageDataContract"
        ''' <summary>
        ''' BOPBuildingCoverage2 stays separate from BOPBuildingCoverage at "53" only by its own
        ''' Value string. Reusing an existing Value within this enum would make the serialized form
        ''' ambiguous.
        ''' </summary>
        <EnumMember(Value:="57")> BOPBuildingCoverage2               '"Diamonds.BuildingCoverageDataContract"
        <EnumMember(Value:="58")> BOPBuildingCrime2                  '"Diamonds.BuildingCrimeDataContract"

        <EnumMember(Value:="59")> ClaimDetailActivity                '"Diamonds.ClaimActivityDataContract"

        <EnumMember(Value:="60")> WorkFlow                           '"Diamonds.GroupLOBWorkflowDataContract"
        ''' <summary>
        ''' The Value jumps from "60" to "66", so "61" through "65" match no member.
        ''' </summary>
        <EnumMember(Value:="66")> Email                              '"Diamonds.EmailDataContract"
        <EnumMember(Value:="67")> HomeRatingUnderwriting             '"Diamonds.HomeRatingUnderwritingDataContract" - HO4 only
        <EnumMember(Value:="68")> HomeRatingUnderwriting2            '"Diamonds.HomeRatingUnderwritingDataContract" - HO4 and HO6
        <EnumMember(Value:="69")> BillingPayPlanversion              '"Diamonds.PayPlanVersionDataContract"
        <EnumMember(Value:="70")> BillMethodVersion                  '"Diamonds.BillMethodVersionDataContract"
        <EnumMember(Value:="71")> BillToVersion                      '"Diamonds.BillToVersionDataContract"
        <EnumMember(Value:="72")> BillingPayPlan                     '"Diamonds.PayPlanDataContract"

        <EnumMember(Value:="73")> BillingPayPlanInstallment          '"Diamonds.PayPlanInstallmentDataContract"

        ''' <summary>
        ''' Adding a member anywhere but the end shifts the Integer value of every later member by
        ''' one, while their Value strings stay the same. Serialized data keeps its meaning, but any
        ''' stored or compared numeric values would change.
        ''' </summary>
        <EnumMember(Value:="77")> OtherCarrier2                      '"Diamonds.PolicyOtherCarriersV2DataContract"

        <EnumMember(Value:="78")> ClaimsNotifyUWSummary              '"Diamonds.ClaimsNotifyUWSummaryDataContract"
        <EnumMember(Value:="79")> PolicyUnderwriting                 '"Diamonds.PolicyUnderwritingDataContract"

        <EnumMember(Value:="80")> AutoNonOwned                       '"Diamonds.AutoNonOwnedDataContract"
        <EnumMember(Value:="82")> LossNoticeInsuredVehicle           '"Diamonds.LossNoticeInsuredVehicleDataContract"
        <EnumMember(Value:="83")> ClaimsAttachedForms                '"Diamonds.ClaimsAttachedFormsDataContract"
        <EnumMember(Value:="84")> ClaimsSelectForm                   '"Diamonds.ClaimsSelectFormDataContract"
        <EnumMember(Value:="85")> LossNotice3rdParty                 '"Diamonds.LossNotice3rdPartyDataContract"
        <EnumMember(Value:="86")> AccountCashEntry                   '"Diamonds.AccountCashEntryDataContract"
        <EnumMember(Value:="87")> AccountCashEntryDetail             '"Diamonds.AccountCashEntryDetailDataContract"
        <EnumMember(Value:="88")> ClaimantLitigationList             '"Diamonds.LitigationLookupDataContract"
        <EnumMember(Value:="89")> LitigationFeatures                 '"Diamonds.LitigationListContract()"
        <EnumMember(Value:="90")> AdditionalEquipment                '"Diamonds.BuildingObjectDataContract"
        <EnumMember(Value:="91")> ClaimsForms                        '"Diamonds.ClaimFormsDataContract"
        <EnumMember(Value:="92")> AccountLockbox                     '"Diamonds.AccountLockboxDataContract"
        <EnumMember(Value:="93")> AccountLockboxDetail               '"Diamonds.AccountLockboxDetailDataContract"
        <EnumMember(Value:="94")> AdditionalInterestLookup           '"Diamonds.AdditionalInterestLookupDataContract"
        <EnumMember(Value:="95")> ClueAutoSubjectID                  '"Diamonds.ClueAutoSubjectIDDataContract"
        <EnumMember(Value:="96")> ClueAutoVehicleID                  '"Diamonds.ClueAutoVehicleIDDataContract"

        <EnumMember(Value:="97")> PolicyTasks                        '"Diamonds.PolicyTaskDataContract"
        <EnumMember(Value:="98")> ScheduledItems                     '"Diamonds.ScheduleItemDataContract"

        <EnumMember(Value:="102")> ClueAutoGroupID                   '"Diamonds.ClueAutoGroupIDDataContract"

        <EnumMember(Value:="104")> ClueHomeRiskLoc                   '"Diamonds.ClueHomeRiskLocationDataContract"
        <EnumMember(Value:="105")> ClueHomeFormerLoc                 '"Diamonds.ClueHomeFormerLocationDataContract"
        <EnumMember(Value:="106")> ClueHomeMortgageInfo              '"Diamonds.ClueHomeMortgageeInfoDataContract"
        <EnumMember(Value:="107")> ClueHomeSubject                   '"Diamonds.ClueHomeSubjectHeaderInfoDataContract"

        <EnumMember(Value:="108")> ClaimsLossNoticeSelectVehicle     '"Diamonds.ClaimsLossNoticeSelectVehicleDataContract"
        <EnumMember(Value:="110")> ClaimsLossNoticeSelectDriver      '"Diamonds.ClaimsLossNoticeSelectDriverDataContract"
        <EnumMember(Value:="111")> ClaimsLossNoticeSelectLossPayee   '"Diamonds.ClaimsLossNoticeSelectLossPayeeDataContract"
        <EnumMember(Value:="112")> PersonnelList                     '"Diamonds.PersonnelLookupDataContract"
        <EnumMember(Value:="113")> PersonnelAuto                     '"Diamonds.PersonnelAutoDataContract"
        <EnumMember(Value:="114")> BillingFutureWithTax              '"Diamonds.AccountFutureBillWithTaxDataContract"
        <EnumMember(Value:="115")> LossNoticeVehicle3rdParty         '"Diamonds.LossNoticeVehicle3rdPartyDataContract"
    End Enum

    ''' <summary>
    ''' The Value strings "0" through "9" are in declaration order with no gaps, so each member's
    ''' Integer value equals its wire value here. For example, CInt(LegalEntity.LLC) is 8 and LLC
    ''' serializes as "8".
    ''' </summary>
    <Serializable, DataContract(Name:="LegalEntity")>
    Public Enum LegalEntity
        ''' <summary>
        ''' None is the zero value, so an unset LegalEntity serializes as "0".
        ''' </summary>
        <EnumMember(Value:="0")> None

        <EnumMember(Value:="1")> Individual

        <EnumMember(Value:="2")> Partnership

        <EnumMember(Value:="3")> Corporation

        <EnumMember(Value:="4")> JointVenture

        <EnumMember(Value:="5")> Other

        <EnumMember(Value:="6")> EstateOrTrust

        <EnumMember(Value:="7")> FamilyCorporation

        <EnumMember(Value:="8")> LLC

        <EnumMember(Value:="9")> LLP

    End Enum

    ''' <summary>
    ''' As in LegalEntity, the wire value and the Integer value agree for both members, and the
    ''' default is NA.
    ''' </summary>
    <Serializable, DataContract(Name:="LanguageType")>
    Public Enum LanguageType
        <EnumMember(Value:="0")> NA

        <EnumMember(Value:="1")> English
    End Enum

    ''' <summary>
    ''' The numbers 0 to 2 match both the declaration order and the wire strings, and the default
    ''' member is NAICS.
    ''' </summary>
    <Serializable, DataContract(Name:="NAICSLookupType")>
    Public Enum NAICSLookupType
        <EnumMember(Value:="0")> NAICS
        <EnumMember(Value:="1")> RiskGrade
        <EnumMember(Value:="2")> SIC

    End Enum

    ''' <summary>
    ''' Note: Category Types have a grouping type enum that is used for interface communication
    ''' There is a corresponding grouping type enum for each category type. 
    ''' Note: Configure Detail Grid is linked to this enum and the 
    ''' Underwriting Liability Grid is linked to the related type. 
    ''' </summary>
    <Serializable, DataContract(Name:="LiabilityDetailCategoryType")>
    Public Enum LiabilityDetailCategoryType

        ''' <summary>
        ''' NotAssigned is both the default and the wire value "0". Like the other members, its
        ''' Integer value equals its Value string.
        ''' </summary>
        <EnumMember(Value:="0")> NotAssigned
        <EnumMember(Value:="1")> GeneralLiabilityInformation
        ''' <summary>
        ''' The like-named member of LiabilityDetailGroupType has Integer value 4, while this one is
        ''' 2. Casting a category number straight to the group type would give
        ''' ProductsCompletedOperations rather than the group member with the same name, so any
        ''' conversion between the two enums has to pair them by name or by an explicit map.
        ''' </summary>
        <EnumMember(Value:="2")> AutoGarageOwnersPremiumRatedInformation
        <EnumMember(Value:="3")> BusinessOwnersLiabilityInformationContractors
        ''' <summary>
        ''' Farm category 4 corresponds by name to FarmLiability, which is 6 in the group enum. A
        ''' numeric cast would land on AutoGarageOwnersPremiumRatedInformation instead.
        ''' </summary>
        <EnumMember(Value:="4")> FarmLiabilityInformation

    End Enum


    ''' <summary>
    ''' Contains the Group Types used for several cases such as Config Detail Grid and Treeview.  
    ''' </summary>
    <Serializable, DataContract(Name:="LiabilityDetailGroupType")>
    Public Enum LiabilityDetailGroupType
        ''' <summary>
        ''' The wire values "0" through "6" equal the Integer values. The first three group members
        ''' after NotAssigned have no same-named member in the category enum.
        ''' </summary>
        <EnumMember(Value:="0")> NotAssigned
        <EnumMember(Value:="1")> PremisesOperations
        <EnumMember(Value:="2")> ProductsCompletedOperations
        <EnumMember(Value:="3")> LiquorLiability
        <EnumMember(Value:="4")> AutoGarageOwnersPremiumRatedInformation ' "Auto/Garage Owner's Premium Rated Information"
        <EnumMember(Value:="5")> BusinessOwnersLiabilityInformationContractors ' "Business Owner's Liability Information Contractors"
        ''' <summary>
        ''' FarmLiability's Integer and wire value are both 6. The group enum has more members than
        ''' the category enum, so a value from this enum can fall outside the category range.
        ''' </summary>
        <EnumMember(Value:="6")> FarmLiability 'Farm Liability Information
    End Enum

    ''' <summary>
    ''' Line of business categories.
    ''' </summary>
    <Serializable, DataContract(Name:="LobCategory")>
    Public Enum LobCategory

        ''' <summary>
        ''' Unassigned is the default, with wire and Integer value 0. The two scales agree for every
        ''' member through Aircraft at 29.
        ''' </summary>
        <EnumMember(Value:="0")> Unassigned
        <EnumMember(Value:="1")> PersonalAuto
        <EnumMember(Value:="2")> PersonalHome 'Personal Home (Tenant)
        <EnumMember(Value:="3")> PersonalDwellingFire
        <EnumMember(Value:="4")> PersonalWatercraft
        <EnumMember(Value:="5")> PersonalUmbrella
        <EnumMember(Value:="6")> PersonalInlandMarine
        <EnumMember(Value:="7")> CommercialFarm
        <EnumMember(Value:="8")> CommercialBOP
        <EnumMember(Value:="9")> CommercialGeneralLiability
        <EnumMember(Value:="10")> CommercialDirectorsOfficers
        <EnumMember(Value:="11")> CommercialGeneralPartner
        <EnumMember(Value:="12")> CommercialCombinedLines
        <EnumMember(Value:="13")> CommercialNonTraditional
        <EnumMember(Value:="14")> CommercialAuto
        <EnumMember(Value:="15")> WorkersCompensation
        <EnumMember(Value:="16")> MobileHome ' "Personal Home (Mobile)"
        <EnumMember(Value:="17")> PersonalHomeLegacy
        <EnumMember(Value:="18")> PersonalDwellingFireLegacy
        <EnumMember(Value:="19")> PersonalWatercraftLegacy

        <EnumMember(Value:="20")> SpecialtyAuto
        <EnumMember(Value:="21")> SpecialtyHome

        <EnumMember(Value:="22")> CommercialInlandMarine ' "Commercial Inland Marine"

        <EnumMember(Value:="23")> CommercialGarage
        <EnumMember(Value:="24")> CommercialProperty
        <EnumMember(Value:="25")> CommercialCrime
        <EnumMember(Value:="26")> CommercialUmbrella
        <EnumMember(Value:="27")> CommercialPolicyPackage '{CommercialProperty, CommercialGL, CommercialUmbrella}
        <EnumMember(Value:="28")> PersonalPolicyPackage '{Home, Auto, Watercraft, RV, Umbrella, InlandMarine}
        <EnumMember(Value:="29")> Aircraft

        ''' <summary>
        ''' Airport serializes as "32" but has Integer value 30, because no member declares "30" or
        ''' "31". CType(32, LobCategory) matches no member, and the strings "30" and "31" fail to
        ''' deserialize.
        ''' </summary>
        <EnumMember(Value:="32")> Airport
    End Enum


    <Serializable, DataContract(Name:="LocationAcreageType")>
    Public Enum LocationAcreageType

        ''' <summary>
        ''' NotAssigned is declared first, so it is the zero value: an unset LocationAcreageType has
        ''' Integer value 0 but serializes as "-1". Every member here is one higher as an Integer
        ''' than as a wire value.
        ''' </summary>
        <EnumMember(Value:="-1")> NotAssigned
        ''' <summary>
        ''' The wire string "0" deserializes to None, whose Integer value is 1. A stored 0 cast with
        ''' CType gives NotAssigned, not None.
        ''' </summary>
        <EnumMember(Value:="0")> None
        <EnumMember(Value:="1")> PrimaryLocation
        <EnumMember(Value:="2")> AdditionalLocation
        ''' <summary>
        ''' AcreageOnly has Integer value 4 and wire value "3". Comparisons using Integer values
        ''' keep declaration order, but the numbers themselves are offset by one from the wire.
        ''' </summary>
        <EnumMember(Value:="3")> AcreageOnly
    End Enum

    ''' <summary>
    ''' The Value strings "0" through "45" follow declaration order with no gaps, so the Integer and
    ''' wire values agree for every member. There is no unassigned member, so the zero default,
    ''' BarnBuilding, is also a real category.
    ''' </summary>
    <Serializable, DataContract(Name:="LocationProcessingData")>
    Public Enum LocationProcessingData
        <EnumMember(Value:="0")> BarnBuilding ' "Barn Building"
        <EnumMember(Value:="1")> BarnBuildingGLClassification
        <EnumMember(Value:="2")> LocationGLClassification
        <EnumMember(Value:="3")> LocationScheduledCoverage
        <EnumMember(Value:="4")> BarnBuildingScheduledCoverage
        <EnumMember(Value:="5")> LocationClassification
        <EnumMember(Value:="6")> BarnBuildingClassification
        <EnumMember(Value:="7")> LocationClassificationCode
        <EnumMember(Value:="8")> BarnBuildingClassificationCode
        <EnumMember(Value:="9")> SectionCoverage
        <EnumMember(Value:="10")> LocationInclusionExclusion
        <EnumMember(Value:="11")> BarnBuildingInclusionExclusion
        <EnumMember(Value:="12")> LocationAdditionalInterest
        <EnumMember(Value:="13")> BarnBuildingAdditionalInterest
        <EnumMember(Value:="14")> ResidentialBusiness
        <EnumMember(Value:="15")> RVWatercraft
        <EnumMember(Value:="16")> OtherStructures
        <EnumMember(Value:="17")> BarnBuildingMobileHome
        <EnumMember(Value:="18")> BarnBuildingUpdates
        <EnumMember(Value:="19")> BarnBuildingModifier
        <EnumMember(Value:="20")> CoverageClassificationCode
        <EnumMember(Value:="21")> LocationModifier
        <EnumMember(Value:="22")> LocationUpdates
        <EnumMember(Value:="23")> LocationScheduledItems
        <EnumMember(Value:="24")> IncreasedPersonalProperties
        <EnumMember(Value:="25")> OtherInsuredLocation
        <EnumMember(Value:="26")> SecondaryLiability
        <EnumMember(Value:="27")> BuildingAdditions
        <EnumMember(Value:="28")> SpecificStructures
        <EnumMember(Value:="29")> LocationPolicyUnderwriting
        <EnumMember(Value:="30")> LocationOptionalCoverage
        <EnumMember(Value:="31")> LocationAdditionalInsured
        <EnumMember(Value:="32")> IncidentalDwelling
        <EnumMember(Value:="33")> LocationWindstorm
        <EnumMember(Value:="34")> OptionalLiability
        <EnumMember(Value:="35")> HomeBasedBusiness
        <EnumMember(Value:="36")> LocationAcreage
        <EnumMember(Value:="37")> InlandMarine
        <EnumMember(Value:="38")> LocationExclusion
        <EnumMember(Value:="39")> ScheduledCoverageAdditionalInterest
        <EnumMember(Value:="40")> LossOfIncome
        <EnumMember(Value:="41")> AdditionalDwelling
        <EnumMember(Value:="42")> FarmersPersonalLiability
        <EnumMember(Value:="43")> FarmStructures
        <EnumMember(Value:="44")> Trusts
        ''' <summary>
        ''' CoverageAdditionalInterests is the highest value at 45. A member appended after it would
        ''' take 46 on both scales only if its Value string is set to "46".
        ''' </summary>
        <EnumMember(Value:="45")> CoverageAdditionalInterests


    End Enum

End Namespace
