Option Strict On
Option Explicit On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AccidentReportServiceId
        
        '''<remarks/>
        A
        
        '''<remarks/>
        B
        
        '''<remarks/>
        C
        
        '''<remarks/>
        D
        
        '''<remarks/>
        E
        
        '''<remarks/>
        F
        
        '''<remarks/>
        G
        
        '''<remarks/>
        H
        
        '''<remarks/>
        I
        
        '''<remarks/>
        J
        
        '''<remarks/>
        K
        
        '''<remarks/>
        L
        
        '''<remarks/>
        M
        
        '''<remarks/>
        N
        
        '''<remarks/>
        O
        
        '''<remarks/>
        P
        
        '''<remarks/>
        Q
        
        '''<remarks/>
        R
        
        '''<remarks/>
        S
        
        '''<remarks/>
        T
        
        '''<remarks/>
        U
        
        '''<remarks/>
        V
        
        '''<remarks/>
        W
        
        '''<remarks/>
        X
        
        '''<remarks/>
        Y
        
        '''<remarks/>
        Z
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum ActivityFileBitType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("one month")>  _
        onemonth
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("six months")>  _
        sixmonths
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("twelve months")>  _
        twelvemonths
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("thirty-six months")>  _
        thirtysixmonths
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("sixty months")>  _
        sixtymonths
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("eighty-four months")>  _
        eightyfourmonths
        
        '''<remarks/>
        bypass
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AddReportedStatusEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery reported")>  _
        DriverDiscoveryreported
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("No Driver Discovery reported")>  _
        NoDriverDiscoveryreported
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery search unavailable")>  _
        DriverDiscoverysearchunavailable
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery search not requested")>  _
        DriverDiscoverysearchnotrequested
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery state unavailable")>  _
        DriverDiscoverystateunavailable
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Requested state not on Driver Discovery database")>  _
        RequestedstatenotonDriverDiscoverydatabase
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Search not processed; state limitation.")>  _
        Searchnotprocessedstatelimitation
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AddressTypeEnum
        
        '''<remarks/>
        primary
        
        '''<remarks/>
        education
        
        '''<remarks/>
        former
        
        '''<remarks/>
        mailing
        
        '''<remarks/>
        residence
        
        '''<remarks/>
        work
        
        '''<remarks/>
        [property]
        
        '''<remarks/>
        risk
        
        '''<remarks/>
        loss
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AlertsClassification
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("ASSIST Score and Reasons")>  _
        ASSISTScoreandReasons
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Beacon Message")>  _
        BeaconMessage
        
        '''<remarks/>
        FICO
        
        '''<remarks/>
        Empirica
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Fraud Detection/Safescan Message")>  _
        FraudDetectionSafescanMessage
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("FACS+")>  _
        FACS
        
        '''<remarks/>
        Hawk
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Custom Model")>  _
        LexisNexisCustomModel
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Model")>  _
        LexisNexisModel
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("National Risk")>  _
        NationalRisk
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("General Message")>  _
        GeneralMessage
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attract 3.0 Model")>  _
        Attract30Model
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Attract Score")>  _
        LexisNexisAttractScore
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("LexisNexis Consumer Statement")>  _
        LexisNexisConsumerStatement
        
        '''<remarks/>
        Unknown
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AlertsErrorEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Reprocess - Credit Vendor Accessed is Temporarily Unavailable")>  _
        ReprocessCreditVendorAccessedisTemporarilyUnavailable
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Data Error - Stop Processing - Read Message ")>  _
        DataErrorStopProcessingReadMessage
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Fatal Error. Call LexisNexis for Additional Information")>  _
        FatalErrorCallLexisNexisforAdditionalInformation
        
        '''<remarks/>
        Unknown
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AtFaultIndicatorEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("At Fault")>  _
        AtFault
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Not At Fault")>  _
        NotAtFault
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Fault Undetermined")>  _
        FaultUndetermined
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Partial Fault")>  _
        PartialFault
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Catastrophe Related")>  _
        CatastropheRelated
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("California At-Fault - Bodily Injury")>  _
        CaliforniaAtFaultBodilyInjury
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("California At-Fault - Property Damage")>  _
        CaliforniaAtFaultPropertyDamage
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum Attachment2ProcessingStatusEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Risk Only Report Returned")>  _
        RiskOnlyReportReturned
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AttributeResultStatus
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute Hit")>  _
        AttributeHit
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute No Hit")>  _
        AttributeNoHit
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute Hit, Cache")>  _
        AttributeHitCache
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AttributeSummaryStatus
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute Result with Hits")>  _
        AttributeResultwithHits
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute Result No Hits")>  _
        AttributeResultNoHits
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute Hit - Secondary Report")>  _
        AttributeHitSecondaryReport
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Attribute No Hit - Secondary Report")>  _
        AttributeNoHitSecondaryReport
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AttributesLevelType
        
        '''<remarks/>
        Policy
        
        '''<remarks/>
        Driver
        
        '''<remarks/>
        Lapse
        
        '''<remarks/>
        Vehicle
        
        '''<remarks/>
        Coverage
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AutoDataPrefillADDStatus
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("No Driver Discovery reported")>  _
        NoDriverDiscoveryreported
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery reported")>  _
        DriverDiscoveryreported
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("not processed; invalid LexisNexis Account Number")>  _
        notprocessedinvalidLexisNexisAccountNumber
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("not processed; insufficient search data")>  _
        notprocessedinsufficientsearchdata
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery search unavailable")>  _
        DriverDiscoverysearchunavailable
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery search not requested")>  _
        DriverDiscoverysearchnotrequested
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Driver Discovery  state unavailable")>  _
        DriverDiscoverystateunavailable
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Requested state not on Driver Discovery database")>  _
        RequestedstatenotonDriverDiscoverydatabase
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Search not processed; state limitation")>  _
        Searchnotprocessedstatelimitation
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AutoDataPrefillVINStatus
        
        '''<remarks/>
        Completed
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("No Hit")>  _
        NoHit
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Order Rejected")>  _
        OrderRejected
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("State Unavailable")>  _
        StateUnavailable
        
        '''<remarks/>
        Unreturned
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AutoDataPrefillVMRStatus
        
        '''<remarks/>
        Successful
        
        '''<remarks/>
        Failed
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum AutoPolicyTypeEnum
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Personal Auto")>  _
        PersonalAuto
        
        '''<remarks/>
        Motorcycle
        
        '''<remarks/>
        Motorhome
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum BusinessNameTypeEnum
        
        '''<remarks/>
        Primary
        
        '''<remarks/>
        DBA
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum CCAutoCoverageType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bodily Injury")>  _
        BodilyInjury
        
        '''<remarks/>
        Collision
        
        '''<remarks/>
        Comprehensive
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Combined Single Limits BI and PD")>  _
        CombinedSingleLimitsBIandPD
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Medical Expense")>  _
        MedicalExpense
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Medical Payments")>  _
        MedicalPayments
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Property Damage")>  _
        PropertyDamage
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Personal Injury")>  _
        PersonalInjury
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Rental Reimbursement")>  _
        RentalReimbursement
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Towing and Labor")>  _
        TowingandLabor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Uninsured Motorist")>  _
        UninsuredMotorist
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Underinsured Motorist")>  _
        UnderinsuredMotorist
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Uninsured Motorist/Bodily Injury")>  _
        UninsuredMotoristBodilyInjury
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Uninsured Motorist/Property Damage")>  _
        UninsuredMotoristPropertyDamage
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Underinsured Motorist/Bodily Injury")>  _
        UnderinsuredMotoristBodilyInjury
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Underinsured Motorist/Property Damage")>  _
        UnderinsuredMotoristPropertyDamage
        
        '''<remarks/>
        Other
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Enum CCPolicyRiskType
        
        '''<remarks/>
        Standard
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Non-Standard")>  _
        NonStandard
        
        '''<remarks/>
        Preferred
        
        '''<remarks/>
        Assigned
        
        '''<remarks/>
        Mixed
        
        '''<remarks/>
        Facility
    End Enum
End Namespace
