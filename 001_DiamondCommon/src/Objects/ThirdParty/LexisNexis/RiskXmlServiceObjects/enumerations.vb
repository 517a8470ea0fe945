Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Web.Services

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' Defines the fixed value sets that XmlSerializer uses to read and write enumerated fields of the
''' risk rules service messages, all bound to one ruleplan XML namespace. Where XmlEnumAttribute is
''' present, its text, spaces and punctuation included, is what appears in the XML; for example,
''' StandAloneFirst travels as "Stand-Alone First". Otherwise the member name itself is written with
''' its exact case, and bracketed names such as [alias] or [ERROR] are written without brackets.
''' Incoming text that matches no value makes deserialization fail. Numbers follow declaration order
''' from zero, so an unassigned field holds the first member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum LoanTypeCode
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Federal Housing Authority")>  _
    FederalHousingAuthority
    
    '''<remarks/>
    Undetermined
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Stand-Alone First")>  _
    StandAloneFirst
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Stand-Alone Second")>  _
    StandAloneSecond
    
    '''<remarks/>
    Assumption
    
    '''<remarks/>
    Construction
    
    '''<remarks/>
    Cash
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Second Mortgage Made To Cover Down Payment")>  _
    SecondMortgageMadeToCoverDownPayment
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Credit Line")>  _
    CreditLine
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Fannie Mae/Freddie Mac")>  _
    FannieMaeFreddieMac
    
    '''<remarks/>
    Balloon
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Farmers Home Administration")>  _
    FarmersHomeAdministration
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Land Contract")>  _
    LandContract
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Hula Mae (Hawaii)")>  _
    HulaMaeHawaii
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("New Conventional")>  _
    NewConventional
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Undefined/Multiple Amounts")>  _
    UndefinedMultipleAmounts
    
    '''<remarks/>
    Refinance
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Seller Take-Back")>  _
    SellerTakeBack
    
    '''<remarks/>
    Unknown
    
    '''<remarks/>
    VA
    
    '''<remarks/>
    Trade
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("State Veteran")>  _
    StateVeteran
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Purchase Money Mortgage")>  _
    PurchaseMoneyMortgage
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum LocationOfLossEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("On premises")>  _
    Onpremises
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Off premises")>  _
    Offpremises
    
    '''<remarks/>
    Unknown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum MVRStatus
    
    '''<remarks/>
    Clear
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Hit - Activity Found")>  _
    HitActivityFound
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("No Hit")>  _
    NoHit
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Invalid Order")>  _
    InvalidOrder
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Pending Information")>  _
    PendingInformation
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Activity File Clear")>  _
    ActivityFileClear
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Soundex Rejected")>  _
    SoundexRejected
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("DMV Did Not Respond")>  _
    DMVDidNotRespond
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Additional Response - Hit")>  _
    AdditionalResponseHit
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Additional Response - No Hit")>  _
    AdditionalResponseNoHit
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Additional Response - Clear")>  _
    AdditionalResponseClear
    
    '''<remarks/>
    Unreturned
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Activity Found")>  _
    ActivityFound
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum MaritalStatusTypeEnum
    
    '''<remarks/>
    M
    
    '''<remarks/>
    W
    
    '''<remarks/>
    D
    
    '''<remarks/>
    S
    
    '''<remarks/>
    X
    
    '''<remarks/>
    U
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum MortgageClassificationCode
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior Sales Information from Taxroll data")>  _
    PriorSalesInformationfromTaxrolldata
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Current Sales Information from Taxroll data")>  _
    CurrentSalesInformationfromTaxrolldata
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Current Sales Information from Deed data")>  _
    CurrentSalesInformationfromDeeddata
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior Sales Information from Deed data")>  _
    PriorSalesInformationfromDeeddata
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum MortgageRelationshipEnum
    
    '''<remarks/>
    Signer
    
    '''<remarks/>
    CoSigner
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum MortgageTypeCode
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("First Mortgage")>  _
    FirstMortgage
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Second Mortgage")>  _
    SecondMortgage
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NCFNarrativeCodeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Security Freeze")>  _
    SecurityFreeze
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Address Discrepancy on File")>  _
    AddressDiscrepancyonFile
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Current address does not match input address (Experian)")>  _
    CurrentaddressdoesnotmatchinputaddressExperian
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior address does not match one input address (Experian)")>  _
    PrioraddressdoesnotmatchoneinputaddressExperian
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior address does not match any input addresses (Experian)")>  _
    PrioraddressdoesnotmatchanyinputaddressesExperian
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Current address does not match input address (TransUnion)")>  _
    CurrentaddressdoesnotmatchinputaddressTransUnion
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior address does not match one input address (TransUnion)")>  _
    PrioraddressdoesnotmatchoneinputaddressTransUnion
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Prior address does not match any input addresses (TransUnion)")>  _
    PrioraddressdoesnotmatchanyinputaddressesTransUnion
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Active Duty Alert")>  _
    ActiveDutyAlert
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Fraud Victim")>  _
    FraudVictim
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Extended Fraud Alert")>  _
    ExtendedFraudAlert
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Security Alert")>  _
    SecurityAlert
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Natural Disaster")>  _
    NaturalDisaster
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Foreclosure Activity")>  _
    ForeclosureActivity
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Subject deceased")>  _
    Subjectdeceased
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Identity Theft Victim")>  _
    IdentityTheftVictim
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Identity Theft")>  _
    LexisNexisIdentityTheft
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Security Fraud Alert")>  _
    LexisNexisSecurityFraudAlert
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Security Freeze")>  _
    LexisNexisSecurityFreeze
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Legal Hold")>  _
    LexisNexisLegalHold
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Consumer Statement")>  _
    ConsumerStatement
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Identity Not Resolved")>  _
    IdentityNotResolved
    
    '''<remarks/>
    Unknown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NameAssociationIndicatorTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Policy Holder")>  _
    PolicyHolder
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Vehicle Operator")>  _
    VehicleOperator
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NameTypeEnum
    
    '''<remarks/>
    primary
    
    '''<remarks/>
    former
    
    '''<remarks/>
    [alias]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfAddonProductEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Current Carrier")>  _
    CurrentCarrier
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfBusinessEnum
    
    '''<remarks/>
    Auto
    
    '''<remarks/>
    [Property]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfPolicyTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property 1")>  _
    Property1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property 2")>  _
    Property2
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property All Risk")>  _
    PropertyAllRisk
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property Renter")>  _
    PropertyRenter
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property Condo")>  _
    PropertyCondo
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Property Dwelling")>  _
    PropertyDwelling
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Non-standard")>  _
    AutoNonstandard
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Prefered")>  _
    AutoPrefered
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Preferred")>  _
    AutoPreferred
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Preferred above minimum limits")>  _
    AutoPreferredaboveminimumlimits
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Standard")>  _
    AutoStandard
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Standard above minimum limits")>  _
    AutoStandardaboveminimumlimits
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("No score ordered")>  _
    Noscoreordered
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Attract Auto 3.0")>  _
    AttractAuto30
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Attract Home 3.0")>  _
    AttractHome30
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Attract One 3.0")>  _
    AttractOne30
    
    '''<remarks/>
    Other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfReportTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Regular NCF transaction")>  _
    RegularNCFtransaction
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("FSI (Financial Stress Indicator)")>  _
    FSIFinancialStressIndicator
    
    '''<remarks/>
    Government
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("NCF Report")>  _
    NCFReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Commercial Insurance")>  _
    CommercialInsurance
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Attract with Claims")>  _
    AttractwithClaims
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Independent Agent")>  _
    IndependentAgent
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Social Search")>  _
    SocialSearch
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Parallel Product Report")>  _
    ParallelProductReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Address Update")>  _
    AddressUpdate
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Canadian Search")>  _
    CanadianSearch
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfUsage
    
    '''<remarks/>
    Claims
    
    '''<remarks/>
    Underwriting
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum NcfVendorEnum
    
    '''<remarks/>
    Equifax
    
    '''<remarks/>
    Experian
    
    '''<remarks/>
    TransUnion
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum POAgencyTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Bureau of Vital Statistics")>  _
    BureauofVitalStatistics
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("County Fire Department")>  _
    CountyFireDepartment
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("County Police Department")>  _
    CountyPoliceDepartment
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("County Sheriff")>  _
    CountySheriff
    
    '''<remarks/>
    Coroner
    
    '''<remarks/>
    Courthouse
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Department of Motor Vehicles")>  _
    DepartmentofMotorVehicles
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Department of Public Safety")>  _
    DepartmentofPublicSafety
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Emergency Medical Services")>  _
    EmergencyMedicalServices
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Environmental Protection Agency")>  _
    EnvironmentalProtectionAgency
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Fire Department")>  _
    FireDepartment
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Highway Patrol")>  _
    HighwayPatrol
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Military Police")>  _
    MilitaryPolice
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Police Department")>  _
    PoliceDepartment
    
    '''<remarks/>
    Security
    
    '''<remarks/>
    Sheriff
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Township Fire Department")>  _
    TownshipFireDepartment
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Township Police Department")>  _
    TownshipPoliceDepartment
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum POServiceTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Accident")>  _
    AutoAccident
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Theft")>  _
    AutoTheft
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Auto Theft Recovery")>  _
    AutoTheftRecovery
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Theft/Burglary")>  _
    TheftBurglary
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Fire-Building")>  _
    FireBuilding
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Fire-Auto")>  _
    FireAuto
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Vandalism/Civil Offense")>  _
    VandalismCivilOffense
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("DUI Report")>  _
    DUIReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Face Sheet")>  _
    FaceSheet
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Registered Vehicle Owner")>  _
    RegisteredVehicleOwner
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Coroners Report")>  _
    CoronersReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Homicide Report")>  _
    HomicideReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Accident Photos")>  _
    AccidentPhotos
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Issue Letter of Interest")>  _
    IssueLetterofInterest
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Other-see Additional Info field")>  _
    OtherseeAdditionalInfofield
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Insurance Verification")>  _
    InsuranceVerification
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Title History")>  _
    TitleHistory
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("All Registered Vehicles in Household")>  _
    AllRegisteredVehiclesinHousehold
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Death Certificate")>  _
    DeathCertificate
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Birth Certificate")>  _
    BirthCertificate
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Arrest Report")>  _
    ArrestReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Citation/Conviction Report")>  _
    CitationConvictionReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("EMS Report")>  _
    EMSReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Reconstruction Report")>  _
    ReconstructionReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Supplemental Report")>  _
    SupplementalReport
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Toxicology Report")>  _
    ToxicologyReport
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum ParticipantRoleEnum
    
    '''<remarks/>
    Owner
    
    '''<remarks/>
    Driver
    
    '''<remarks/>
    Passenger
    
    '''<remarks/>
    Witness
    
    '''<remarks/>
    Other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum ParticipantTypeEnum
    
    '''<remarks/>
    Insured
    
    '''<remarks/>
    Claimant
    
    '''<remarks/>
    Other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PhaseEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Phase 1")>  _
    Phase1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Phase 2")>  _
    Phase2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PolicyHolderClassificationEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Primary Policyholder")>  _
    PrimaryPolicyholder
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Secondary Policyholder")>  _
    SecondaryPolicyholder
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Excluded Driver")>  _
    ExcludedDriver
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Employee of Primary Policyholder")>  _
    EmployeeofPrimaryPolicyholder
    
    '''<remarks/>
    Other
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Listed Driver")>  _
    ListedDriver
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PolicyHolderRelationshipEnum
    
    '''<remarks/>
    Primary
    
    '''<remarks/>
    Secondary
    
    '''<remarks/>
    Excluded
    
    '''<remarks/>
    Employee
    
    '''<remarks/>
    Listed
    
    '''<remarks/>
    Other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PolicyStatusEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("In-effect")>  _
    Ineffect
    
    '''<remarks/>
    Expired
    
    '''<remarks/>
    Cancelled
    
    '''<remarks/>
    Disputed
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PolicyTypeDefn
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Personal Auto")>  _
    PersonalAuto
    
    '''<remarks/>
    Motorcycle
    
    '''<remarks/>
    Motorhome
    
    '''<remarks/>
    Homeowners
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PropertyClaimTypeEnum
    
    '''<remarks/>
    Risk
    
    '''<remarks/>
    Subject
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum PropertyPolicyTypeEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Boat Owners")>  _
    BoatOwners
    
    '''<remarks/>
    Condominium
    
    '''<remarks/>
    Fire
    
    '''<remarks/>
    Flood
    
    '''<remarks/>
    Homeowners
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Inland Marine")>  _
    InlandMarine
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Personal Umbrella")>  _
    PersonalUmbrella
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Mobile Home")>  _
    MobileHome
    
    '''<remarks/>
    Earthquake
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Ranch/Farm")>  _
    RanchFarm
    
    '''<remarks/>
    Tenant
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Other (Scheduled property, etc.)")>  _
    OtherScheduledpropertyetc
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum QpYesNoEnum
    
    '''<remarks/>
    Yes
    
    '''<remarks/>
    No
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum QualityCodeType
    
    '''<remarks/>
    Basic
    
    '''<remarks/>
    Builder
    
    '''<remarks/>
    Custom
    
    '''<remarks/>
    Designer
    
    '''<remarks/>
    Unknown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum RaceEnum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("African American")>  _
    AfricanAmerican
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Alaska Native")>  _
    AlaskaNative
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("American Indian")>  _
    AmericanIndian
    
    '''<remarks/>
    Asian
    
    '''<remarks/>
    Black
    
    '''<remarks/>
    Hispanic
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Native Hawaiian")>  _
    NativeHawaiian
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Pacific Islander")>  _
    PacificIslander
    
    '''<remarks/>
    White
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Multi Racial")>  _
    MultiRacial
    
    '''<remarks/>
    Unknown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum ReferenceTypeEnum
    
    '''<remarks/>
    Subject
    
    '''<remarks/>
    Vehicle
    
    '''<remarks/>
    Business
    
    '''<remarks/>
    [Address]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum RelationshipTypeEnum
    
    '''<remarks/>
    child
    
    '''<remarks/>
    employee
    
    '''<remarks/>
    employer
    
    '''<remarks/>
    landlord
    
    '''<remarks/>
    parent
    
    '''<remarks/>
    partner
    
    '''<remarks/>
    renter
    
    '''<remarks/>
    spouse
    
    '''<remarks/>
    insured
    
    '''<remarks/>
    dependent
    
    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum RequestStatusEnum
    
    '''<remarks/>
    [ERROR]
    
    '''<remarks/>
    OK
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum RequestingSystem
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("AUTO INTERNET")>  _
    AUTOINTERNET
    
    '''<remarks/>
    NCF
    
    '''<remarks/>
    OTHER
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Enum ResultReturnFormat
    
    '''<remarks/>
    PDF
    
    '''<remarks/>
    TIFF
End Enum
End Namespace
