' Stands in for the address geocoding SOAP service that
' Objects.PitneyBowes.PBGeocodeAddressUSAService.GeocodeAddressUSA calls (operation
' GeocodeAddressUSARequest, SOAP 1.1, Basic authorization). The vendor server can't be had here.
' It listens on loopback, refuses a call without the expected Basic credentials (401), and answers
' each Input/Address with an Output/Address built from that address: the parts it was sent,
' upper-cased and trimmed, the ZIP split into base and add-on, and a match code of "S0" when a
' street line, city and state were all given, otherwise "E" with Status "F".
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public Class GeocodeServiceStandIn
    Inherits LoopbackSoapServer

    Private Shared ReadOnly GeoNs As XNamespace = "http://www.pb.com/spectrum/services/GeocodeAddressUSA"

    Private ReadOnly m_ExpectedAuthorization As String

    Public Sub New(userName As String, password As String)
        MyBase.New("soap/GeocodeAddressUSA")
        m_ExpectedAuthorization = Convert.ToBase64String(Encoding.ASCII.GetBytes(userName & ":" & password))
    End Sub

    Protected Overrides Function Accepts(request As HttpListenerRequest) As Boolean
        Dim auth = If(request.Headers("Authorization"), "")
        Dim parts = auth.Split(New Char() {" "c}, 2)
        Return parts.Length = 2 AndAlso parts(0).Equals("basic", StringComparison.OrdinalIgnoreCase) AndAlso parts(1).Trim() = m_ExpectedAuthorization
    End Function

    Private Shared Function Part(address As XElement, name As String) As String
        Dim e = address.Element(GeoNs + name)
        Return If(e Is Nothing, "", e.Value.Trim().ToUpperInvariant())
    End Function

    Protected Overrides Function AnswerTo(request As XDocument) As XDocument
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

End Class
