Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The service's InquiryOptionalProducts element, as ProductChoiceType.vb names it. It holds only what its
    ''' users read and write.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryOptionalProducts
    End Class

End Namespace
