' Stands in for the risk order handler SOAP service that
' Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.RiskXMLOrderHandlerClient calls
' (handleRequest, SOAP 1.1 over basic HTTP). The vendor server can't be had here.
' It listens on loopback and answers each handleRequest with a handleRequestResponse whose
' ResponseEx/Response carries back the TransactionDetails of the Request it received, stamped
' with the time it was received and completed. A request without a Request element gets a SOAP
' fault.
Imports System.Xml.Linq

Public Class RiskXmlServiceStandIn
    Inherits LoopbackSoapServer

    Private Shared ReadOnly HandlerNs As XNamespace = "urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct"
    Private Shared ReadOnly PlanNs As XNamespace = "urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"

    Public Sub New()
        MyBase.New("RiskXMLOrderHandler")
    End Sub

    Private Shared Function Stamp(name As String, at As DateTime) As XElement
        Return New XElement(PlanNs + name,
            New XElement(PlanNs + "Year", at.Year), New XElement(PlanNs + "Month", at.Month), New XElement(PlanNs + "Day", at.Day),
            New XElement(PlanNs + "Hour24", at.Hour), New XElement(PlanNs + "Minute", at.Minute), New XElement(PlanNs + "Second", at.Second))
    End Function

    Protected Overrides Function AnswerTo(request As XDocument) As XDocument
        Dim at = DateTime.Now
        Dim body As XElement
        ' The Request element is found by its name alone: clients differ in whether they qualify it
        ' with the rule plan namespace or leave it in the wrapper's. The answer's ResponseEx takes
        ' the namespace the Request came in.
        Dim order = request.Descendants().FirstOrDefault(Function(e) e.Name.LocalName = "Request")
        If order Is Nothing Then
            body = New XElement(SoapNs + "Fault",
                New XElement("faultcode", "soap:Client"),
                New XElement("faultstring", "No Request element in handleRequest"))
        Else
            Dim details = New XElement(PlanNs + "TransactionDetails")
            Dim sent = order.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "TransactionDetails")
            If sent IsNot Nothing Then
                ' The order's own details first, then the two stamps in schema order.
                details.Add(sent.Elements().Where(Function(e) e.Name.LocalName <> "DateTimeReceived" AndAlso e.Name.LocalName <> "DateTimeCompleted" AndAlso e.Name.LocalName <> "QuoteBacks"))
            End If
            details.Add(Stamp("DateTimeReceived", at), Stamp("DateTimeCompleted", at))
            If sent IsNot Nothing Then details.Add(sent.Elements(PlanNs + "QuoteBacks"))
            body = New XElement(HandlerNs + "handleRequestResponse",
                New XElement(order.Name.Namespace + "ResponseEx",
                    New XElement(PlanNs + "Response", details)))
        End If
        Return New XDocument(
            New XElement(SoapNs + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", SoapNs.NamespaceName),
                New XElement(SoapNs + "Body", body)))
    End Function

End Class
