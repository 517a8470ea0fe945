' Enumerates the kinds of owner a name and address record can belong to, from client and
' policyholder names through claim, loss notice, salvage, billing, payroll deduction and Medicare
' parties. Each member has an explicit integer and an EnumMember string equal to that integer, so
' stored numbers and the data contract form match, and a member can be renamed without changing
' what is written. Values fall in two ranges: 0 through 138, with no member at 73, 75 or 110, and
' 10001 through 10062 without gaps. Numbers stand for sources in saved data, so renumbering a
' member would change which source that data refers to.
Namespace Enums

    ''' <summary>
    ''' Serializable lets the runtime formatters write the value, and the DataContract Name keeps
    ''' the contract name at NameAddressSource even if the enum is renamed. Because the enum carries
    ''' DataContract, only members marked EnumMember can be written: the DataContractSerializer
    ''' throws on a member that lacks the attribute, and on any integer that matches no member, such
    ''' as 73.
    ''' </summary>
    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="NameAddressSource")>
    Public Enum NameAddressSource
        ''' <summary>
        ''' As the zero value, Unassigned is what a new or unset NameAddressSource field holds until
        ''' a source is chosen. Its contract form is the string "0", not the word Unassigned, and
        ''' the same holds for every member here.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")> Unassigned = 0 'unassigned
        ''' <summary>
        ''' Each member states its number twice, once as the integer and once as the EnumMember
        ''' string, and the two must stay equal because stored data uses the integer and the
        ''' contract uses the string. A new member needs a number that no member uses, for example
        ''' NewSource = 139 with Value "139".
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1")> Client1 = 1 'name 1 of the class and the primary address
        <Runtime.Serialization.EnumMember(Value:="2")> Client2 = 2 'name 2 of the class (not address)
        <Runtime.Serialization.EnumMember(Value:="3")> Policyholder1 = 3 'name 1 of the policyholder group, and address_type = "M"
        <Runtime.Serialization.EnumMember(Value:="4")> Policyholder2 = 4 'name 2 of the policyholder group
        <Runtime.Serialization.EnumMember(Value:="5")> BillingAddressee = 5 'billing addressee of the billing account
        <Runtime.Serialization.EnumMember(Value:="6")> Driver = 6 'driver name, and the linked nad address,
        '                                                                                  (if any) become the driver address
        <Runtime.Serialization.EnumMember(Value:="7")> Company = 7 'single-record standard company name
        <Runtime.Serialization.EnumMember(Value:="8")> Agency = 8 'single-record agency name
        <Runtime.Serialization.EnumMember(Value:="9")> AgencyProducer = 9 'single-record producer name
        <Runtime.Serialization.EnumMember(Value:="10")> OtherCarrier = 10 'multiple-record other carrier name
        <Runtime.Serialization.EnumMember(Value:="11")> User = 11 'single-record user name, UW, Prepared by, Assigned To, and agent names, ...
        <Runtime.Serialization.EnumMember(Value:="12")> AdditionalInterest = 12 'multiple-record additional interest name
        <Runtime.Serialization.EnumMember(Value:="13")> Location = 13 'single-record standard location name
        <Runtime.Serialization.EnumMember(Value:="14")> SystemContact = 14 'system contact
        <Runtime.Serialization.EnumMember(Value:="15")> AgencyProducerSpouse = 15 'producer's spouse
        <Runtime.Serialization.EnumMember(Value:="16")> DriverEmployment = 16 'driver's employment name
        <Runtime.Serialization.EnumMember(Value:="17")> VehicleGarage = 17 'standard vehicle garage
        <Runtime.Serialization.EnumMember(Value:="18")> ResidenceInfo = 18 'standard location's residence info
        ''' <summary>
        ''' PriorCarrier (19) is a single-record source distinct from OtherCarrier (10), which
        ''' allows many records, and from MultipleCarrier (62). Carrier records are therefore told
        ''' apart by which of these three values they carry.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="19")> PriorCarrier = 19 'single-record standard company in dj_name_company_data
        <Runtime.Serialization.EnumMember(Value:="20")> AgencySecondary = 20 'single-record secondary agency name
        <Runtime.Serialization.EnumMember(Value:="21")> Claimant = 21 'Claimant.ClaimantNameId
        <Runtime.Serialization.EnumMember(Value:="22")> ClaimPayee = 22 'ClaimPayee.NameId
        <Runtime.Serialization.EnumMember(Value:="23")> ReportingName1099 = 23 'reporting name of the policy's producer
        <Runtime.Serialization.EnumMember(Value:="24")> ClaimInfoLossAddress = 24 'ClaimInfoT.LossAddressNameId
        <Runtime.Serialization.EnumMember(Value:="25")> ClaimInfoReported = 25 'ClaimInfoT.ReportedBy*
        <Runtime.Serialization.EnumMember(Value:="26")> ClaimFeatureReported = 26 'ClaimFeature.ReportedTo*
        <Runtime.Serialization.EnumMember(Value:="27")> ClaimClueAutoDriver = 27 'ClaimClueAutoEntity.NameId
        <Runtime.Serialization.EnumMember(Value:="28")> Applicant = 28 'Applicant.nameId
        <Runtime.Serialization.EnumMember(Value:="29")> ClaimantInjuryPhysician = 29 'ClaimClaimantInjuryPhysician.NameId
        <Runtime.Serialization.EnumMember(Value:="30")> ClaimantInjuryHospital = 30 'ClaimClaimantInjuryHospital.NameId
        <Runtime.Serialization.EnumMember(Value:="31")> ClaimantInjuryCollBenefitCompany = 31 'ClaimClaimantInjuryCollBenefitCompany.NameId
        <Runtime.Serialization.EnumMember(Value:="32")> ClaimantCarrier = 32 'ClaimantCarrier.NameId
        <Runtime.Serialization.EnumMember(Value:="33")> ClaimantCarrier_Adjuster = 33 'ClaimantCarrier.AdjusterNameId
        ''' <summary>
        ''' BillingAddressee (5), CreditCardHolder (34) and BillingAccountPayee (70) all point at
        ''' the billing account by their comments, but they are three distinct values, one for each
        ''' role a name plays on that account.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="34")> CreditCardHolder = 34 'BillingAccount.NameId
        <Runtime.Serialization.EnumMember(Value:="35")> ClaimAppraisalShop = 35 'ClaimAppraisalShop.NameId
        <Runtime.Serialization.EnumMember(Value:="36")> ClaimAppraisalAppraiser = 36 'ClaimAppraisalShop.AppraiserNameId
        <Runtime.Serialization.EnumMember(Value:="37")> Employee = 37 'Employee.NameId
        ''' <summary>
        ''' The physical address is its own source, 38, apart from Policyholder1 at 3, so the two
        ''' records carry different source values. Client1PhysicalAddress at 95 likewise stands
        ''' apart from Client1 at 1.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="38")> PolicyholderPhysicalAddress = 38 'Policyholder.NameId 'PolicyholderT.PhysicalAddress.*
        <Runtime.Serialization.EnumMember(Value:="39")> Prospect = 39 'Prospect.NameId
        <Runtime.Serialization.EnumMember(Value:="40")> RetailLockbox = 40 'RetailLockbox.NameId
        <Runtime.Serialization.EnumMember(Value:="41")> ClaimFirm = 41 'ClaimAttorney.FirmNameId
        <Runtime.Serialization.EnumMember(Value:="42")> ClaimAttorney = 42 'ClaimAttorney.AttorneyNameId
        <Runtime.Serialization.EnumMember(Value:="43")> ClaimPoliceDept = 43 'ClaimInfoPolice.NameId
        <Runtime.Serialization.EnumMember(Value:="44")> ClaimPoliceOfficer = 44 'ClaimInfoPolice.OfficerNameId
        <Runtime.Serialization.EnumMember(Value:="45")> LossNoticeInsured = 45 'DacaLossNotice.InsuredNameId
        <Runtime.Serialization.EnumMember(Value:="46")> LossNoticeContact = 46 'DacaLossNotice.ContactNameId
        <Runtime.Serialization.EnumMember(Value:="47")> LossNoticeVehicleOwner = 47 'DacaLossNoticeVehicle.VehicleOwnerNameId
        <Runtime.Serialization.EnumMember(Value:="48")> LossNoticeVehicleOperator = 48 'DacaLossNoticeVehicle.VehicleOperatorNameId
        <Runtime.Serialization.EnumMember(Value:="49")> LossNoticeVehicleWhereSeen = 49 'DacaLossNoticeVehicle.WhereSeenNameId
        <Runtime.Serialization.EnumMember(Value:="50")> LossNoticeVehicle3rdParty = 50 'DacaLossNoticeVehicle3rdParty.NameId
        <Runtime.Serialization.EnumMember(Value:="51")> LossNoticeLossLocation = 51 'DacaLossNoticeLocation.NameId
        <Runtime.Serialization.EnumMember(Value:="52")> LossNoticeReportedBy = 52 'DacaLossNotice.ReportedByNameId
        <Runtime.Serialization.EnumMember(Value:="53")> Claim_AdditionalInterest = 53 'ClaimAdditionalInterest.NameId
        <Runtime.Serialization.EnumMember(Value:="54")> LossNotice3rdParty = 54 'DacaLossNotice3rdParty.NameId
        <Runtime.Serialization.EnumMember(Value:="55")> LossNoticeProperty = 55 'DacaLossNoticeProperty.PropertyOwnerNameId 
        <Runtime.Serialization.EnumMember(Value:="56")> ClaimProperty = 56 'ClaimProperty.NameId
        <Runtime.Serialization.EnumMember(Value:="57")> HomeBasedBusiness = 57 'standard location name's  home-based business info
        <Runtime.Serialization.EnumMember(Value:="58")> OptionalLiability = 58 'standard location name's optional liability info
        <Runtime.Serialization.EnumMember(Value:="59")> OptionalCoverage = 59 'OptionalCoverage.ReferenceNameId
        ''' <summary>
        ''' The brackets let the VB keyword Operator serve as a member name; the contract still
        ''' writes "60".
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="60")> [Operator] = 60 'scheduled vehicle's name as an operator
        <Runtime.Serialization.EnumMember(Value:="61")> OwnerOtherThanInsured = 61 'scheduled vehicle's name as an owner (when owner other than insured is marked)
        <Runtime.Serialization.EnumMember(Value:="62")> MultipleCarrier = 62 'MultipleCarrierT.NameId
        <Runtime.Serialization.EnumMember(Value:="63")> LocationResidentName = 63 'LocationResident.ResidentNameID
        ''' <summary>
        ''' AdditionalInterestTrust (64) and Trust (111) both refer to trust-type additional
        ''' interests by their comments, yet they are separate values. A comparison against one
        ''' never matches a record stored with the other.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="64")> AdditionalInterestTrust = 64 'AdditionalInterest.ReferenceNameId (type = tru)
        <Runtime.Serialization.EnumMember(Value:="65")> PremiumFinance = 65 'WorksheetPolicy.FinanceCompanyNameId
        <Runtime.Serialization.EnumMember(Value:="66")> MotorcycleGarage = 66 'Motorcycle.GarageNameId
        <Runtime.Serialization.EnumMember(Value:="67")> WatercraftGarage = 67 'Watercraft.GarageNameId
        <Runtime.Serialization.EnumMember(Value:="68")> CPP_Inspection = 68 'CPPInspection.ReferenceNameId
        <Runtime.Serialization.EnumMember(Value:="69")> CPP_Accounting = 69 'CPPAccounting.ReferenceNameId
        <Runtime.Serialization.EnumMember(Value:="70")> BillingAccountPayee = 70 'BillingAccount.PayeeNameId
        <Runtime.Serialization.EnumMember(Value:="71")> PolicyLevelTaxAddress = 71 'PolicyLevelTax.TaxAddressNameId
        <Runtime.Serialization.EnumMember(Value:="72")> ClaimContact = 72 'ClaimContact.NameId
        ''' <summary>
        ''' ClaimContact is 72 and ClaimFireDept is 74, so no member has 73. Likewise no member has
        ''' 75 before ClaimControlVehicleOperator at 76. An integer 73 cast to this type has no
        ''' name, Enum.IsDefined returns False for it, and the data contract cannot write it.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="74")> ClaimFireDept = 74 'ClaimInfoFire.FireDepartmentNameId
        <Runtime.Serialization.EnumMember(Value:="76")> ClaimControlVehicleOperator = 76 'ClaimControlVehicle.OperatorNameId
        <Runtime.Serialization.EnumMember(Value:="77")> ClaimControlVehicleOwner = 77 'ClaimControlVehicle.OwnerNameId
        <Runtime.Serialization.EnumMember(Value:="78")> ClaimWitness = 78 'ClaimInfoWitness.WitnessNameId
        <Runtime.Serialization.EnumMember(Value:="79")> ClaimLnWitness = 79 'Witness.NameId
        <Runtime.Serialization.EnumMember(Value:="80")> SuspensePayor = 80 'SuspensePayor.PayorNameId
        <Runtime.Serialization.EnumMember(Value:="81")> PIP = 81
        <Runtime.Serialization.EnumMember(Value:="82")> InclusionExclusionScheduledItem = 82 'InclusionExclusionScheduledItem.NameId
        <Runtime.Serialization.EnumMember(Value:="83")> ClaimCareProvider = 83 'ClaimCareProvider.CareProviderNameId
        <Runtime.Serialization.EnumMember(Value:="84")> ClaimantEmployer = 84 ' ClaimantEmployer.EmployerNameId
        <Runtime.Serialization.EnumMember(Value:="85")> ClaimPreparer = 85 ' ClaimInfoT.PreparedByNameId
        <Runtime.Serialization.EnumMember(Value:="86")> AdditionalPolicyHolder = 86 ' AdditionalPolicyHolder.NameId
        <Runtime.Serialization.EnumMember(Value:="87")> ContactInformation = 87 'ContactInformation.NameId
        <Runtime.Serialization.EnumMember(Value:="88")> ClaimVehicleLossAddress = 88 'ClaimVehicle.VehicleLossAddressNameId
        <Runtime.Serialization.EnumMember(Value:="89")> ClientContact = 89 'ClientT.ContactNameId . naot tied to name address
        <Runtime.Serialization.EnumMember(Value:="90")> OutsideAuditor = 90 'OutsideAuditor.OutsideAuditorNameId
        <Runtime.Serialization.EnumMember(Value:="91")> MunicipalCheckPayee = 91 'claimantT.MunicipalCheckNameId
        <Runtime.Serialization.EnumMember(Value:="92")> OtherMemberHousehold = 92 'DriverOtherHousehold.OtherHouseholdNameId
        <Runtime.Serialization.EnumMember(Value:="93")> PersonalLiabilities = 93 'PersonalLiabilities.AddressNameId
        <Runtime.Serialization.EnumMember(Value:="94")> OtherAutoRefundCheckPayee = 94 ' OtherAutoRefundCheck.PayeeNameId
        <Runtime.Serialization.EnumMember(Value:="95")> Client1PhysicalAddress = 95 ' handles the Client1.PhysicalAddress.* fields
        <Runtime.Serialization.EnumMember(Value:="96")> ThirdPartyDesignee = 96 ' handles the ThirdPartyDesignee.NameId
        <Runtime.Serialization.EnumMember(Value:="97")> ClaimVehicleSalvage = 97 ' handles the ClaimT.ClaimVehicleSalvageT.NameId
        <Runtime.Serialization.EnumMember(Value:="98")> LnVehicleSalvage = 98 ' handles the LN.LossNoticeVehicle.LnVehicleSalvage.*
        <Runtime.Serialization.EnumMember(Value:="99")> SalvageVehicleClaimSavageYardContact = 99 ' handles the ClaimT.ClaimVehicleSalvageT.
        <Runtime.Serialization.EnumMember(Value:="100")> SalvageVehicleLnSalvageYardContact = 100 ' handles the LN.LossNoticeVehicle.
        <Runtime.Serialization.EnumMember(Value:="101")> SalvageAuctionSalvageYard = 101 ' handles the SalvageAuction.SalvageYardContactNameId
        <Runtime.Serialization.EnumMember(Value:="102")> SalvageAuctionPreviewCompany = 102 ' handles the SalvageAuction.PreviewCompanyContactNameId
        <Runtime.Serialization.EnumMember(Value:="103")> SalvageAuctionPickupContact = 103 ' handles the SalvageAuction.PickupContactNameId
        <Runtime.Serialization.EnumMember(Value:="104")> SalvageAuctionPickupCompany = 104 ' handles the SalvageAuction.PickupCompanyNameId
        <Runtime.Serialization.EnumMember(Value:="105")> SalvageAuctionBuyerContact = 105 ' handles the SalvageAuction.AuctionBuyerContactNameId
        <Runtime.Serialization.EnumMember(Value:="106")> SalvageAuctionBuyerCompany = 106 ' handles the SalvageAuction.AuctionCalculatedBuyerCompanyNameId & SuccessfulBuyerCompanyNameId
        <Runtime.Serialization.EnumMember(Value:="107")> MedicalProvider = 107 ' handles the MedicalProvider.MedicalProviderReferenceNameId
        <Runtime.Serialization.EnumMember(Value:="108")> MedicalFacility = 108 ' handles the MedicalFacility.MedicalFacilityReferenceNameId
        <Runtime.Serialization.EnumMember(Value:="109")> FraudPreventionRestrictedEntity = 109 'FraudPreventionRestrictedEntity.ReferenceNameId
        ''' <summary>
        ''' No member has 110: FraudPreventionRestrictedEntity ends at 109 and Trust starts at 111.
        ''' The number after 109 is therefore not simply the next source.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="111")> Trust = 111 'AdditionalInterestT.ReferenceNameId for additional interest type = trust
        <Runtime.Serialization.EnumMember(Value:="112")> Trustee = 112 'AdditionalInterestT.NameId for additional interest type = trustee
        <Runtime.Serialization.EnumMember(Value:="113")> StudentAwayAtSchool = 113 'StudentAwayAtSchool.ReferenceNameId
        <Runtime.Serialization.EnumMember(Value:="114")> LossNoticeFeatureReportedBy = 114 ' DacaLossNoticeFeatureT.FeatureReportedByNameId 
        <Runtime.Serialization.EnumMember(Value:="115")> ClaimVehicleGarageAddress = 115 'ClaimVehicleGarage.GarageNameId
        <Runtime.Serialization.EnumMember(Value:="116")> ClaimVehicleRepairShopAddress = 116 'ClaimVehicleT.RepShopNameId
        <Runtime.Serialization.EnumMember(Value:="117")> SalvageAuctionReturnTow = 117 ' handles the SalvageAuction.SalvageReturnTowNameId/TowCompany
        <Runtime.Serialization.EnumMember(Value:="118")> AppraiserContact = 118 ' handles the Appraiser.ContactNameId
        <Runtime.Serialization.EnumMember(Value:="119")> XactwareContact = 119 ' handles the XactwareContact.ContactNameId
        ''' <summary>
        ''' From here to the end of the enum, no member has a trailing comment naming its stored
        ''' field, so the member name is the only description given.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="120")> XactwareFieldAdjuster = 120
        <Runtime.Serialization.EnumMember(Value:="121")> OnePageFNOLPolice = 121
        <Runtime.Serialization.EnumMember(Value:="122")> OnePageFNOLFire = 122
        <Runtime.Serialization.EnumMember(Value:="123")> CommissionInformation = 123
        ''' <summary>
        ''' AgencyContact is the only member of this enum with a Description attribute. Reading
        ''' DescriptionAttribute by reflection yields "Agency Contact" here and Nothing for every
        ''' other member.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="124"), System.ComponentModel.Description("Agency Contact")> AgencyContact = 124
        <Runtime.Serialization.EnumMember(Value:="125")> ClaimAircraftGarageAddress = 125
        <Runtime.Serialization.EnumMember(Value:="126")> ClaimAircraftLossAddress = 126
        <Runtime.Serialization.EnumMember(Value:="127")> ClaimControlAircraftOwner = 127
        <Runtime.Serialization.EnumMember(Value:="128")> ClaimControlAircraftOperator = 128
        <Runtime.Serialization.EnumMember(Value:="129")> LossNoticeAircraftOperator = 129
        <Runtime.Serialization.EnumMember(Value:="130")> LossNoticeAircraftOwner = 130
        <Runtime.Serialization.EnumMember(Value:="131")> LossNoticeAirport = 131
        <Runtime.Serialization.EnumMember(Value:="132")> ClaimAirport = 132
        <Runtime.Serialization.EnumMember(Value:="133")> ClaimAircraftRepairShopAddress = 133
        ''' <summary>
        ''' The five payroll deduction members take consecutive values 134 through 138: group and
        ''' its contact first, then employer and its contact, then employee. 138 is the top of the
        ''' low range.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="134")> PayrollDeductionGroup = 134
        <Runtime.Serialization.EnumMember(Value:="135")> PayrollDeductionGroupContact = 135
        <Runtime.Serialization.EnumMember(Value:="136")> PayrollDeductionEmployer = 136
        <Runtime.Serialization.EnumMember(Value:="137")> PayrollDeductionEmployerContact = 137
        <Runtime.Serialization.EnumMember(Value:="138")> PayrollDeductionEmployee = 138
        ''' <summary>
        ''' Numbering jumps from 138 to 10001, leaving 139 through 10000 unused and splitting the
        ''' enum into two ranges. Any check that tells the ranges apart by number, for example
        ''' source &gt;= 10001, holds only while new low-range members stay at 10000 or below.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10001")> AdditionalInsured = 10001
        <Runtime.Serialization.EnumMember(Value:="10002")> AdditionalLocation = 10002
        <Runtime.Serialization.EnumMember(Value:="10003")> AdditionalDwelling = 10003
        <Runtime.Serialization.EnumMember(Value:="10004")> BuildingAdditions = 10004
        <Runtime.Serialization.EnumMember(Value:="10005")> FarmStructures = 10005
        <Runtime.Serialization.EnumMember(Value:="10006")> IncreasedPersonalProp = 10006
        <Runtime.Serialization.EnumMember(Value:="10007")> SafeDepositBox = 10007
        <Runtime.Serialization.EnumMember(Value:="10008")> FarmPersonalLiability = 10008
        <Runtime.Serialization.EnumMember(Value:="10009")> SecondaryLiability = 10009
        <Runtime.Serialization.EnumMember(Value:="10010")> ResidentialBusiness = 10010
        <Runtime.Serialization.EnumMember(Value:="10011")> ProfessionalLiability = 10011
        <Runtime.Serialization.EnumMember(Value:="10012")> CoverageAddressExhibit = 10012
        <Runtime.Serialization.EnumMember(Value:="10013")> TripTransitTo = 10013
        <Runtime.Serialization.EnumMember(Value:="10014")> TripTransitFrom = 10014
        <Runtime.Serialization.EnumMember(Value:="10015")> OtherStructures = 10015
        <Runtime.Serialization.EnumMember(Value:="10016")> OtherMVRVendor = 10016
        <Runtime.Serialization.EnumMember(Value:="10017")> CoverageDetail = 10017
        <Runtime.Serialization.EnumMember(Value:="10018")> APlusResult = 10018
        <Runtime.Serialization.EnumMember(Value:="10019")> InsuranceScore = 10019
        <Runtime.Serialization.EnumMember(Value:="10020")> Bank = 10020
        <Runtime.Serialization.EnumMember(Value:="10021")> AgencyGroup = 10021
        <Runtime.Serialization.EnumMember(Value:="10022")> SectionCoverage = 10022
        <Runtime.Serialization.EnumMember(Value:="10023")> OtherInsuredLocation = 10023
        <Runtime.Serialization.EnumMember(Value:="10024")> SpecificStructures = 10024
        <Runtime.Serialization.EnumMember(Value:="10025")> PermittedIncidentalOccupancies = 10025
        <Runtime.Serialization.EnumMember(Value:="10026")> LocationPersonalLiability = 10026
        ''' <summary>
        ''' The Medicare members fill 10027 through 10037. Claim office, plan contact and injured
        ''' party representative come first, then four beneficiary and representative pairs.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10027")> MedicareClaimOffice = 10027
        <Runtime.Serialization.EnumMember(Value:="10028")> MedicarePlanContact = 10028
        <Runtime.Serialization.EnumMember(Value:="10029")> MedicareInjuredPartyRepresentative = 10029
        ''' <summary>
        ''' Beneficiary n is 10028 + 2n and its representative is 10029 + 2n. For n = 3,
        ''' MedicareBeneficiary3 is 10034 and MedicareBeneficiaryRepresentative3 is 10035, as
        ''' declared below.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10030")> MedicareBeneficiary1 = 10030
        <Runtime.Serialization.EnumMember(Value:="10031")> MedicareBeneficiaryRepresentative1 = 10031
        <Runtime.Serialization.EnumMember(Value:="10032")> MedicareBeneficiary2 = 10032
        <Runtime.Serialization.EnumMember(Value:="10033")> MedicareBeneficiaryRepresentative2 = 10033
        <Runtime.Serialization.EnumMember(Value:="10034")> MedicareBeneficiary3 = 10034
        <Runtime.Serialization.EnumMember(Value:="10035")> MedicareBeneficiaryRepresentative3 = 10035
        <Runtime.Serialization.EnumMember(Value:="10036")> MedicareBeneficiary4 = 10036
        <Runtime.Serialization.EnumMember(Value:="10037")> MedicareBeneficiaryRepresentative4 = 10037
        <Runtime.Serialization.EnumMember(Value:="10038")> ScheduledCoverage = 10038
        <Runtime.Serialization.EnumMember(Value:="10039")> GLClassification = 10039
        ''' <summary>
        ''' Billing sources come in triples of premium, claim and quota share. The unnumbered set is
        ''' 10040 to 10042, and set n adds 3n: for n = 2, PremiumBilling2 is 10040 + 6 = 10046,
        ''' ClaimBilling2 is 10047 and QuotaShareBilling2 is 10048. Set 5 ends at 10057.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10040")> PremiumBilling = 10040
        <Runtime.Serialization.EnumMember(Value:="10041")> ClaimBilling = 10041
        <Runtime.Serialization.EnumMember(Value:="10042")> QuotaShareBilling = 10042
        <Runtime.Serialization.EnumMember(Value:="10043")> PremiumBilling1 = 10043
        <Runtime.Serialization.EnumMember(Value:="10044")> ClaimBilling1 = 10044
        <Runtime.Serialization.EnumMember(Value:="10045")> QuotaShareBilling1 = 10045
        <Runtime.Serialization.EnumMember(Value:="10046")> PremiumBilling2 = 10046
        <Runtime.Serialization.EnumMember(Value:="10047")> ClaimBilling2 = 10047
        <Runtime.Serialization.EnumMember(Value:="10048")> QuotaShareBilling2 = 10048
        <Runtime.Serialization.EnumMember(Value:="10049")> PremiumBilling3 = 10049
        <Runtime.Serialization.EnumMember(Value:="10050")> ClaimBilling3 = 10050
        <Runtime.Serialization.EnumMember(Value:="10051")> QuotaShareBilling3 = 10051
        <Runtime.Serialization.EnumMember(Value:="10052")> PremiumBilling4 = 10052
        <Runtime.Serialization.EnumMember(Value:="10053")> ClaimBilling4 = 10053
        <Runtime.Serialization.EnumMember(Value:="10054")> QuotaShareBilling4 = 10054
        <Runtime.Serialization.EnumMember(Value:="10055")> PremiumBilling5 = 10055
        <Runtime.Serialization.EnumMember(Value:="10056")> ClaimBilling5 = 10056
        <Runtime.Serialization.EnumMember(Value:="10057")> QuotaShareBilling5 = 10057
        <Runtime.Serialization.EnumMember(Value:="10058")> ReinsurerCompanyBroker = 10058
        <Runtime.Serialization.EnumMember(Value:="10059")> ClaimContractor = 10059
        <Runtime.Serialization.EnumMember(Value:="10060")> FarmBarnBuilding = 10060
        <Runtime.Serialization.EnumMember(Value:="10061")> ACDRepairFacility = 10061
        ''' <summary>
        ''' Pilot, at 10062, is the highest value. A member added after it without an initializer
        ''' would take 10063 by the VB rule of previous value plus one, and its EnumMember string
        ''' would have to be written as "10063" by hand.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="10062")> Pilot = 10062
    End Enum

End Namespace
