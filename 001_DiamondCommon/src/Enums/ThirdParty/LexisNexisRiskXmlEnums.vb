Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ' Value lists of the risk service's messages that the report objects name and nothing else in
    ' the code spells out. Where a sibling enum of the same service exists (the C.L.U.E. Property
    ' ones in _1_enums.vb), the auto list follows it; the other lists carry the values the field
    ' names stand for. An XmlEnum text is the exact wire text.

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClueAutoReportUsageEnum
        <XmlEnum("Personal Auto Underwriting")> PersonalAutoUnderwriting
        <XmlEnum("Personal Auto Claims")> PersonalAutoClaims
        <XmlEnum("Consumer Disclosure")> ConsumerDisclosure
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClueAutoAdminServiceTypeEnum
        <XmlEnum("C.L.U.E. Auto only")> CLUEAutoonly
        <XmlEnum("Current Carrier / C.L.U.E. Auto Only")> CurrentCarrierCLUEAutoOnly
        <XmlEnum("Current Carrier only")> CurrentCarrieronly
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClueAutoAdminStatusEnum
        <XmlEnum("Processing complete, with claims")> Processingcompletewithclaims
        <XmlEnum("Processing complete, no claims, no inquiry history")> Processingcompletenoclaimsnoinquiryhistory
        <XmlEnum("Processing complete, no claims, with inquiry history")> Processingcompletenoclaimswithinquiryhistory
        <XmlEnum("Not Processed: Invalid LexisNexis Account Number")> NotProcessedInvalidLexisNexisAccountNumber
        <XmlEnum("Not Processed: Insufficient search data")> NotProcessedInsufficientsearchdata
        <XmlEnum("Not Processed: State Limitations")> NotProcessedStateLimitations
        <XmlEnum("Not Processed: Product not requested")> NotProcessedProductnotrequested
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClueAutoUsage
        Underwriting
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClaimPaymentDispositionEnum
        Paid
        Closed
        Open
        Subrogation
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum ClaimPaymentTypeEnum
        Loss
        Expense
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum CauseOfLossEnum
        Fire
        Wind
        Hail
        Water
        Theft
        Liability
        Other
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum CardTypeEnum
        Revolving
        Installment
        Mortgage
        Open
    End Enum

    <Serializable(), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Enum CCProcessingSummaryStatus
        Complete
        [Partial]
        NotProcessed
    End Enum

End Namespace
