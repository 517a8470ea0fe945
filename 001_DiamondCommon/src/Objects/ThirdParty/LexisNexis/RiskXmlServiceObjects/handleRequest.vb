Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The SOAP body of RiskXMLOrderHandler.handleRequest: a handleRequest wrapper in the order
    ''' handler's namespace around one Request element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="handleRequest", WrapperNamespace:="urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct", IsWrapped:=True)>
    Partial Public Class handleRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1", Order:=0)>
        Public Request As Request

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(Request As Request)
            MyBase.New()
            Me.Request = Request
        End Sub
    End Class

    ''' <summary>
    ''' The SOAP body of the answer: a handleRequestResponse wrapper around one ResponseEx element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="handleRequestResponse", WrapperNamespace:="urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct", IsWrapped:=True)>
    Partial Public Class handleRequestResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1", Order:=0)>
        Public ResponseEx As ResponseEx

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ResponseEx As ResponseEx)
            MyBase.New()
            Me.ResponseEx = ResponseEx
        End Sub
    End Class

    ''' <summary>
    ''' The detail of a SOAPException fault from the order handler: a code and a message, as in
    ''' SOAPFaultInfo.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct")>
    Partial Public Class SOAPException
        Inherits SOAPFaultInfo
    End Class

    ''' <summary>A business in a request, as BaseBusinessType describes it.</summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class Business
        Inherits BaseBusinessType
    End Class

    ''' <summary>A business in a result, as BaseBusinessType describes it.</summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ResultBusiness
        Inherits BaseBusinessType
    End Class

    ''' <summary>One additional number of a subject, listed among the order handler's known types.</summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class AdditionalNumber
    End Class

End Namespace
