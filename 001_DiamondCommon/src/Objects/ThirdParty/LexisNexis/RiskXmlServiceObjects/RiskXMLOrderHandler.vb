' Declares the SOAP client contract for one risk-report ordering service, plus the enumerations
' its XML messages carry. A caller builds a handleRequest message and passes it through a channel
' or client that implements RiskXMLOrderHandler. It gets back a handleRequestResponse whose nested
' report types use these enums. Every enum here shares one XML namespace and relies on
' XmlSerializer, which maps each member to wire text through its XmlEnumAttribute or, when that is
' absent, through the member name itself. No state is held; the only call-order rule is WCF's,
' which treats the synchronous and Task-returning methods as one operation.
Option Strict Off
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' A client endpoint in the application configuration must name this ConfigurationName as its
    ''' contract. The Namespace becomes part of the SOAP element names, so changing either value
    ''' breaks endpoint binding or wire compatibility unless the service side changes too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct", ConfigurationName:="RiskXmlServiceObjects.RiskXMLOrderHandler")>  _
    Public Interface RiskXMLOrderHandler
        
        ''' <summary>
        ''' Action is empty and ReplyAction is a wildcard, so the request goes out with an empty
        ''' SOAP action and any reply action is accepted. Declared faults reach the caller as
        ''' FaultException(Of SOAPException), or, for the fault named SecurityFailure in its own
        ''' namespace, as FaultException(Of SOAPFaultInfo); SupportFaults makes XmlSerializer read
        ''' those fault details. The ServiceKnownType list registers the listed classes and array
        ''' types with the serializer up front, so response members declared as a base type or array
        ''' can be read; a type left off the list may fail to deserialize.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(SOAPException), Action:="", Name:="SOAPException"),  _
         System.ServiceModel.FaultContractAttribute(GetType(SOAPFaultInfo), Action:="", Name:="SecurityFailure", [Namespace]:="http://decisioning.lexisnexis.com/ws/rules/orderhandler"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BaseAdminType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MortgageType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AdditionalProductReport)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BaseBusinessType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Participant())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ModelOption())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ModelRequest())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QualifiedResultAddress())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DriversLicense())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ResultVehicle())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ClaimPayment())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ConsumerNarrative())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Claim())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ClaimHistory())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(InquiryHistory())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CustomerOrganizationCode())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttachedProduct())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ConsumerStatement())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ChronologyHistory())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WatchList())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AdditionalLastName())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Name())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AdditionalNumber())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PropertyDescription())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PropertyDataItem())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Indicator())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VinInterestedParty())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EnhancedPhoneInfo())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AddressWithPhones())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EnhancedSSNInfo())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DOBInfo())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DODInfo())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AutoDataPrefillResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleHistoryReportResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleBuildReportResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VINsightsReportResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CarrierDiscoveryResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TelematicsOnDemandReportResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(InsurancePaymentHistoryReportResult())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QuotedCoverage())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TextForQuoteResult()))>  _
        Function handleRequest(ByVal request As handleRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="ResponseEx")> handleRequestResponse
        
        ''' <summary>
        ''' Task-returning twin of handleRequest. WCF strips the Async suffix and maps both methods
        ''' to one operation, so the request and response types must stay identical between them.
        ''' Awaiting the task raises faults and communication errors as exceptions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function handleRequestAsync(ByVal request As handleRequest) As System.Threading.Tasks.Task(Of handleRequestResponse)
    End Interface
    
    ''' <summary>
    ''' The XmlEnumAttribute text, not the member name, goes on the wire: Limitedscope is written
    ''' and read as "Limited scope". Fullscope is the zero member, so a variable of this type that
    ''' is never set holds Fullscope.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum ScopeOfClaimEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Full scope")>  _
        Fullscope
        
        <System.Xml.Serialization.XmlEnumAttribute("Limited scope")>  _
        Limitedscope
    End Enum
    
    ''' <summary>
    ''' Scored, Error, Unknown and Duplicate serialize under their own names, while NoScore, NoHit
    ''' and NoResult use spaced text. Incoming text that matches no member makes XmlSerializer throw
    ''' rather than fall back to a default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum ScoreStatusEnum
        
        Scored
        
        <System.Xml.Serialization.XmlEnumAttribute("No Score")>  _
        NoScore
        
        <System.Xml.Serialization.XmlEnumAttribute("No Hit")>  _
        NoHit
        
        <System.Xml.Serialization.XmlEnumAttribute("No Result")>  _
        NoResult
        
        ''' <summary>
        ''' The brackets only escape the VB keyword Error; the serialized text is still Error.
        ''' </summary>
        [Error]
        
        Unknown
        
        Duplicate
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum SearchMatchIndicatorEnum
        
        ''' <summary>
        ''' Each long wire string is joined with &amp; at compile time, so the attribute receives
        ''' one constant. The whole sentence must match the incoming text exactly, including case
        ''' and spacing.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Address on file for the loss shown matches the mailing address in the search r"& _ 
            "equest")>  _
        Addressonfileforthelossshownmatchesthemailingaddressinthesearchrequest
        
        <System.Xml.Serialization.XmlEnumAttribute("Address on file for the loss shown matches the former address in the search req"& _ 
            "uest")>  _
        Addressonfileforthelossshownmatchestheformeraddressinthesearchrequest
        
        <System.Xml.Serialization.XmlEnumAttribute("Address on file for the loss shown matches the risk address in the search reque"& _ 
            "st")>  _
        Addressonfileforthelossshownmatchestheriskaddressinthesearchrequest
        
        <System.Xml.Serialization.XmlEnumAttribute("Address on file for the loss shown matches an address developed by IDENTITY PL"& _ 
            "US")>  _
        AddressonfileforthelossshownmatchesanaddressdevelopedbyIDENTITYPLUS
    End Enum
    
    ''' <summary>
    ''' All five members serialize under their own names, so renaming a member changes the XML it
    ''' reads and writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum StakeHolderTypeEnum
        
        Owner
        
        Officer
        
        Employee
        
        Partner
        
        Other
    End Enum
    
    ''' <summary>
    ''' XmlSerializer matches these members by name only. Their integer values follow declaration
    ''' order (AK = 0, AL = 1, AR = 2), so code that stores or compares the integers would shift if
    ''' a member were inserted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum StateEnum
        
        AK
        
        AL
        
        AR
        
        AZ
        
        BC
        
        CA
        
        CO
        
        CT
        
        DC
        
        DE
        
        FL
        
        GA
        
        GU
        
        HI
        
        IA
        
        ID
        
        IL
        
        ''' <summary>
        ''' [IN], [ME], [ON] and [OR] are bracketed because they are VB keywords; the brackets never
        ''' reach the XML, which carries IN, ME, ON and OR.
        ''' </summary>
        [IN]
        
        KS
        
        KY
        
        LA
        
        MA
        
        MD
        
        [ME]
        
        MI
        
        MN
        
        MO
        
        MS
        
        MT
        
        NB
        
        NC
        
        ND
        
        NE
        
        NH
        
        NJ
        
        NM
        
        NS
        
        NV
        
        NY
        
        OH
        
        OK
        
        [ON]
        
        [OR]
        
        PA
        
        PE
        
        PQ
        
        PR
        
        RI
        
        SC
        
        SD
        
        TN
        
        TX
        
        UT
        
        VT
        
        VA
        
        VI
        
        WA
        
        WV
        
        WI
        
        WY
    End Enum
    
    ''' <summary>
    ''' The lower-case names are the wire text, and XML enum matching is case-sensitive, so "Yes"
    ''' would not deserialize into yes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum SubjectSSNRelation
        
        yes
        
        no
        
        close
        
        relative
    End Enum
    
    ''' <summary>
    ''' Lower-case other is a separate wire value from ClaimantOther, whose text is "Claimant -
    ''' Other". VB identifiers ignore case, so this type cannot also hold a member spelled Other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum SubjectTypeEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Report Subject")>  _
        ReportSubject
        
        Reference
        
        Employee
        
        Dependent
        
        Spouse
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Policyholder")>  _
        ClaimantPolicyholder
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Insured")>  _
        ClaimantInsured
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Third Party")>  _
        ClaimantThirdParty
        
        <System.Xml.Serialization.XmlEnumAttribute("Associated Policy")>  _
        AssociatedPolicy
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Vehicle Operator")>  _
        ClaimantVehicleOperator
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Spouse")>  _
        ClaimantSpouse
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Dependent")>  _
        ClaimantDependent
        
        <System.Xml.Serialization.XmlEnumAttribute("Claimant - Other")>  _
        ClaimantOther
        
        <System.Xml.Serialization.XmlEnumAttribute("Alias (A/K/A)")>  _
        AliasAKA
        
        <System.Xml.Serialization.XmlEnumAttribute("Former Name")>  _
        FormerName
        
        other
        
        <System.Xml.Serialization.XmlEnumAttribute("Policy Owner")>  _
        PolicyOwner
        
        Claimant
        
        Insured
        
        <System.Xml.Serialization.XmlEnumAttribute("Policy Holder")>  _
        PolicyHolder
        
        <System.Xml.Serialization.XmlEnumAttribute("Vehicle Operator")>  _
        VehicleOperator
    End Enum
    
    ''' <summary>
    ''' The wire texts differ in capitalization ("claims reported" against "No claims reported") and
    ''' must be matched exactly; the semicolon in the last text is dropped only from the member
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum SummaryStatusEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("claims reported")>  _
        claimsreported
        
        <System.Xml.Serialization.XmlEnumAttribute("No claims reported")>  _
        Noclaimsreported
        
        <System.Xml.Serialization.XmlEnumAttribute("claims search unavailable")>  _
        claimssearchunavailable
        
        <System.Xml.Serialization.XmlEnumAttribute("claims search not requested")>  _
        claimssearchnotrequested
        
        <System.Xml.Serialization.XmlEnumAttribute("Search not processed; state limitation")>  _
        Searchnotprocessedstatelimitation
    End Enum
    
    ''' <summary>
    ''' None of these members has XmlEnumAttribute, so the wire text equals the member name,
    ''' including the inner capitals of ListedParticipant and RegisteredParticipant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TelematicsOnDemandPolicyRelationShipEnum
        
        PrimaryPolicyHolder
        
        AdditionalDriver
        
        Employee
        
        Other
        
        ListedParticipant
        
        RegisteredParticipant
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TelematicsOnDemandReturnTypeEnum
        
        ScoresAndAttributes
        
        SubjectIndicator
        
        SubjectVehicleIndicator
        
        VehicleAttributes
        
        AllAttributes
        
        VehicleAttributesAndScores
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TelematicsOnDemandSearchTypeEnum
        
        LexId
        
        LexIdVINs
    End Enum
    
    ''' <summary>
    ''' Capitalized Yes and No here differ from the lower-case yes and no of YesNo and
    ''' SubjectSSNRelation, and each type reads only its own casing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TelematicsOnDemandSubjectIndicatorEnum
        
        Yes
        
        No
    End Enum
    
    ''' <summary>
    ''' PolicyOwner maps to "Policy Owner" here and in SubjectTypeEnum, but the two are separate
    ''' types with different integers: 13 here and 16 there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TelephoneTypeEnum
        
        Cell
        
        Contact
        
        <System.Xml.Serialization.XmlEnumAttribute("Contact Fax")>  _
        ContactFax
        
        Employer
        
        Former
        
        <System.Xml.Serialization.XmlEnumAttribute("Previous Employer")>  _
        PreviousEmployer
        
        Reference
        
        Residence
        
        <System.Xml.Serialization.XmlEnumAttribute("Residence Fax")>  _
        ResidenceFax
        
        Work
        
        <System.Xml.Serialization.XmlEnumAttribute("Work Fax")>  _
        WorkFax
        
        <System.Xml.Serialization.XmlEnumAttribute("Physician/Medical")>  _
        PhysicianMedical
        
        <System.Xml.Serialization.XmlEnumAttribute("Current Employer")>  _
        CurrentEmployer
        
        <System.Xml.Serialization.XmlEnumAttribute("Policy Owner")>  _
        PolicyOwner
        
        Educator
    End Enum
    
    ''' <summary>
    ''' Unknown is the zero member, so a variable of this type left unset reads Unknown rather than
    ''' Yes or No.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum TriStateBoolean
        
        Unknown
        
        Yes
        
        No
    End Enum
    
    ''' <summary>
    ''' NoHit is "No Hit" on the wire, as ScoreStatusEnum.NoHit is, yet its integer is 1 here and 2
    ''' there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VINProcessingStatusEnum
        
        Completed
        
        <System.Xml.Serialization.XmlEnumAttribute("No Hit")>  _
        NoHit
        
        <System.Xml.Serialization.XmlEnumAttribute("Order Rejected")>  _
        OrderRejected
    End Enum
    
    ''' <summary>
    ''' Each member's wire text is its name with spaces between the words; for example,
    ''' VINPlateOnlyServicesType is "VIN Plate Only Services Type".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VINReportTypeEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("VIN Standard Services Type")>  _
        VINStandardServicesType
        
        <System.Xml.Serialization.XmlEnumAttribute("VIN Household Services Type")>  _
        VINHouseholdServicesType
        
        <System.Xml.Serialization.XmlEnumAttribute("VIN Plate Only Services Type")>  _
        VINPlateOnlyServicesType
        
        <System.Xml.Serialization.XmlEnumAttribute("VIN Only Services Type")>  _
        VINOnlyServicesType
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VINSummaryStatusEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("State Unavailable")>  _
        StateUnavailable
        
        Unreturned
        
        Unknown
    End Enum
    
    ''' <summary>
    ''' VehicleOperator and PolicyHolder share wire text with the SubjectTypeEnum members of the
    ''' same names, but their integers differ. Here they are 0 and 1; there they are 20 and 19.
    ''' Under Option Strict Off an implicit conversion goes by integer, so
    ''' VehicleOperatorIndicatorEnum.PolicyHolder (1) becomes SubjectTypeEnum.Reference, not
    ''' PolicyHolder.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VehicleOperatorIndicatorEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Vehicle Operator")>  _
        VehicleOperator
        
        <System.Xml.Serialization.XmlEnumAttribute("Policy Holder")>  _
        PolicyHolder
        
        <System.Xml.Serialization.XmlEnumAttribute("Possible Related Claims")>  _
        PossibleRelatedClaims
    End Enum
    
    ''' <summary>
    ''' Inquiryvehicle is the zero member, so a VehicleTypeEnum variable that is never set
    ''' serializes as "Inquiry vehicle".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VehicleTypeEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Inquiry vehicle")>  _
        Inquiryvehicle
        
        <System.Xml.Serialization.XmlEnumAttribute("Discovered vehicle")>  _
        Discoveredvehicle
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VinClassificationEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Passenger Automobile")>  _
        PassengerAutomobile
        
        <System.Xml.Serialization.XmlEnumAttribute("Passenger Truck")>  _
        PassengerTruck
        
        <System.Xml.Serialization.XmlEnumAttribute("Mobile Home")>  _
        MobileHome
        
        <System.Xml.Serialization.XmlEnumAttribute("Selected Vehicle")>  _
        SelectedVehicle
    End Enum
    
    ''' <summary>
    ''' The same two conditions appear in both orders as separate members
    ''' (Test365daysandMileagedifference1 and Mileagedifference1andTest365days), so code testing for
    ''' one combination must check both. The XML writer escapes the &lt; and &gt; in the wire text
    ''' and restores them on read; the member names drop them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum VmrUnusualActivityEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("Test < 365 days")>  _
        Test365days
        
        <System.Xml.Serialization.XmlEnumAttribute("Mileage difference <= 1")>  _
        Mileagedifference1
        
        <System.Xml.Serialization.XmlEnumAttribute("Mileage difference >= 99,999")>  _
        Mileagedifference99999
        
        <System.Xml.Serialization.XmlEnumAttribute("Test < 365 days and Mileage difference <= 1")>  _
        Test365daysandMileagedifference1
        
        <System.Xml.Serialization.XmlEnumAttribute("Mileage difference <= 1 and Test < 365 days")>  _
        Mileagedifference1andTest365days
        
        <System.Xml.Serialization.XmlEnumAttribute("Test < 365 days and Mileage difference >= 99,999")>  _
        Test365daysandMileagedifference99999
        
        <System.Xml.Serialization.XmlEnumAttribute("Mileage difference >= 99,999 and Test < 365 days")>  _
        Mileagedifference99999andTest365days
        
        Unknown
    End Enum
    
    ''' <summary>
    ''' Lower-case yes and no are the wire text. yes is the zero member, so an unset YesNo variable
    ''' reads yes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum YesNo
        
        yes
        
        no
    End Enum
    
    ''' <summary>
    ''' Two members carry spaced text, "clue auto" and "clue property"; the other four serialize
    ''' under their lower-case names as they stand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum subjectSourceTypeEnum
        
        <System.Xml.Serialization.XmlEnumAttribute("clue auto")>  _
        clueauto
        
        <System.Xml.Serialization.XmlEnumAttribute("clue property")>  _
        clueproperty
        
        ncf
        
        iva
        
        boa
        
        cda
    End Enum
    
End Namespace
