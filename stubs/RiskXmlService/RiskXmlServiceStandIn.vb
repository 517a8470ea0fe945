' Stands in for the risk order handler SOAP service that
' Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.RiskXMLOrderHandlerClient calls
' (handleRequest, SOAP 1.1 over basic HTTP). The vendor server can't be had here.
' It listens on loopback and answers each handleRequest with a handleRequestResponse whose
' ResponseEx/Response carries back the TransactionDetails of the Request it received, stamped
' with the time it was received and completed. A request without a Request element gets a SOAP
' fault.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public Class RiskXmlServiceStandIn
    Implements IDisposable

    Private Shared ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly HandlerNs As XNamespace = "urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct"
    Private Shared ReadOnly PlanNs As XNamespace = "urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"

    Private ReadOnly m_Listener As HttpListener

    Public ReadOnly Property Url As String

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Url = String.Format("http://127.0.0.1:{0}/RiskXMLOrderHandler", port)
        m_Listener = New HttpListener()
        m_Listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        m_Listener.Start()
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
    End Sub

    Private Sub OnContext(ar As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = m_Listener.EndGetContext(ar)
        Catch ex As Exception
            Return
        End Try
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
        Try
            Dim request As XDocument
            Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                request = XDocument.Load(reader)
            End Using
            Dim answer = AnswerTo(request, DateTime.Now)
            Dim bytes = Encoding.UTF8.GetBytes(answer.ToString(SaveOptions.DisableFormatting))
            context.Response.StatusCode = If(answer.Descendants(SoapNs + "Fault").Any(), 500, 200)
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Catch ex As Exception
            context.Response.StatusCode = 500
            context.Response.Close()
        End Try
    End Sub

    Private Shared Function Stamp(name As String, at As DateTime) As XElement
        Return New XElement(PlanNs + name,
            New XElement(PlanNs + "Year", at.Year), New XElement(PlanNs + "Month", at.Month), New XElement(PlanNs + "Day", at.Day),
            New XElement(PlanNs + "Hour24", at.Hour), New XElement(PlanNs + "Minute", at.Minute), New XElement(PlanNs + "Second", at.Second))
    End Function

    Private Shared Function AnswerTo(request As XDocument, at As DateTime) As XDocument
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

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Listener.Close()
    End Sub
End Class
