Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The service's InsVINSearchDatasetType element, as InsCDPResults.vb names it. It holds only what its
    ''' users read and write.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InsVINSearchDatasetType
    End Class

End Namespace
