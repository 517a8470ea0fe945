Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The service's InquiryClueInstantID element, as ProductChoiceType.vb names it. It holds only what its
    ''' users read and write.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryClueInstantID
    End Class

End Namespace
