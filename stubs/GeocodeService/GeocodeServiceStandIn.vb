' Stands in for the address geocoding SOAP service that
' Objects.PitneyBowes.PBGeocodeAddressUSAService.GeocodeAddressUSA calls (operation
' GeocodeAddressUSARequest, SOAP 1.1, Basic authorization). The vendor server can't be had here.
' It listens on loopback, refuses a call without the expected Basic credentials (401), and answers
' each Input/Address with an Output/Address built from that address: the parts it was sent,
' upper-cased and trimmed, the ZIP split into base and add-on, and a match code of "S0" when a
' street line, city and state were all given, otherwise "E" with Status "F".
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public Class GeocodeServiceStandIn
    Implements IDisposable

    Private Shared ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly GeoNs As XNamespace = "http://www.pb.com/spectrum/services/GeocodeAddressUSA"

    Private ReadOnly m_Listener As HttpListener
    Private ReadOnly m_ExpectedAuthorization As String

    Public ReadOnly Property Url As String

    Public Sub New(userName As String, password As String)
        m_ExpectedAuthorization = Convert.ToBase64String(Encoding.ASCII.GetBytes(userName & ":" & password))
        Dim port = FreePort()
        Url = String.Format("http://127.0.0.1:{0}/soap/GeocodeAddressUSA", port)
        m_Listener = New HttpListener()
        m_Listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        m_Listener.Start()
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
    End Sub

    Private Shared Function FreePort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    Private Sub OnContext(ar As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = m_Listener.EndGetContext(ar)
        Catch ex As Exception
            Return
        End Try
        m_Listener.BeginGetContext(AddressOf OnContext, Nothing)
        Try
            Dim auth = If(context.Request.Headers("Authorization"), "")
            Dim parts = auth.Split(New Char() {" "c}, 2)
            If parts.Length <> 2 OrElse Not parts(0).Equals("basic", StringComparison.OrdinalIgnoreCase) OrElse parts(1).Trim() <> m_ExpectedAuthorization Then
                context.Response.StatusCode = 401
                context.Response.Close()
                Return
            End If
            Dim request As XDocument
            Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                request = XDocument.Load(reader)
            End Using
            Dim bytes = Encoding.UTF8.GetBytes(AnswerTo(request).ToString(SaveOptions.DisableFormatting))
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Catch ex As Exception
            context.Response.StatusCode = 500
            context.Response.Close()
        End Try
    End Sub

    Private Shared Function Part(address As XElement, name As String) As String
        Dim e = address.Element(GeoNs + name)
        Return If(e Is Nothing, "", e.Value.Trim().ToUpperInvariant())
    End Function

    Private Shared Function AnswerTo(request As XDocument) As XDocument
        Dim outputs As New List(Of XElement)
        Dim input = request.Descendants(GeoNs + "Input").FirstOrDefault()
        If input IsNot Nothing Then
            For Each address In input.Elements(GeoNs + "Address")
                Dim line1 = Part(address, "AddressLine1")
                Dim city = Part(address, "City")
                Dim state = Part(address, "StateProvince")
                Dim zip = New String(Part(address, "PostalCode").Where(Function(c) Char.IsDigit(c)).ToArray())
                Dim matched = line1 <> "" AndAlso city <> "" AndAlso state <> ""
                ' Elements go in the order OutputAddress declares them.
                Dim result As New XElement(GeoNs + "Address",
                    New XElement(GeoNs + "MatchCode", If(matched, "S0", "E")),
                    New XElement(GeoNs + "AddressLine1", line1),
                    New XElement(GeoNs + "City", city),
                    New XElement(GeoNs + "PostalCode", zip),
                    New XElement(GeoNs + "PostalCode.Base", If(zip.Length >= 5, zip.Substring(0, 5), zip)),
                    New XElement(GeoNs + "PostalCode.AddOn", If(zip.Length > 5, zip.Substring(5), "")),
                    New XElement(GeoNs + "StateProvince", state))
                Dim key = address.Element(GeoNs + "InputKeyValue")
                If key IsNot Nothing Then result.Add(New XElement(GeoNs + "InputKeyValue", key.Value))
                result.Add(New XElement(GeoNs + "Status", If(matched, "", "F")))
                outputs.Add(result)
            Next
        End If
        Return New XDocument(
            New XElement(SoapNs + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", SoapNs.NamespaceName),
                New XElement(SoapNs + "Body",
                    New XElement(GeoNs + "GeocodeAddressUSAResponse",
                        New XElement(GeoNs + "Output", outputs)))))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Listener.Close()
    End Sub
End Class
