Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The service's InsCDPNAICCode element, as InsCDPResults.vb names it. It holds only what its
    ''' users read and write.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InsCDPNAICCode
    End Class

End Namespace
