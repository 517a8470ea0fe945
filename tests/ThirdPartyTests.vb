Imports System.IO
Imports System.Net
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.PitneyBowes.PBGeocodeAddressUSAService
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

Public Class ThirdPartyTests

    ' J25: the WCF order handler client, pointed at the loopback stand-in by its endpoint address.
    <Fact>
    Public Sub RiskOrderHandlerClient_AnswerCarriesBackTheOrder()
        Using server As New RiskXmlServiceStandIn()
            Dim client As New RiskXMLOrderHandlerClient(New ServiceModel.BasicHttpBinding(), New ServiceModel.EndpointAddress(server.Url))
            Dim order As New Request With {.TransactionDetails = New TransactionDetails With {.RuleplanId = 4711, .InquiryVersion = "2"}}
            Dim answer = client.handleRequest(order)
            Assert.Equal(4711, answer.Response.TransactionDetails.RuleplanId)
            Assert.Equal(CShort(Date.Now.Year), answer.Response.TransactionDetails.DateTimeCompleted.Year)
        End Using
    End Sub

    ' J25: the SOAP geocoding client sends its Basic authorization to the stand-in at its Url.
    <Fact>
    Public Sub GeocodeClient_SendsBasicAuthorizationAndReadsTheAddress()
        Using server As New GeocodeServiceStandIn("user", "secret")
            Dim client As New GeocodeAddressUSA With {.Url = server.Url, .Credentials = New NetworkCredential("user", "secret")}
            Dim input = {New InputAddress With {.AddressLine1 = " 1 main st ", .City = "springfield", .StateProvince = "il", .PostalCode = "62701-1234"}}
            Dim result = client.CallGeocodeAddressUSA(New options(), input)
            Assert.Equal("1 MAIN ST", result(0).AddressLine1)
            Assert.Equal("1234", result(0).PostalCodeAddOn)
        End Using
    End Sub

    <Fact>
    Public Sub GeocodeClient_WrongCredentialsAreRefused()
        Using server As New GeocodeServiceStandIn("user", "secret")
            Dim client As New GeocodeAddressUSA With {.Url = server.Url, .Credentials = New NetworkCredential("user", "wrong")}
            Dim ex = Assert.Throws(Of WebException)(Sub() client.CallGeocodeAddressUSA(New options(), {New InputAddress()}))
            Assert.Equal(HttpStatusCode.Unauthorized, CType(ex.Response, HttpWebResponse).StatusCode)
        End Using
    End Sub

    ' J29: a report contract with the service's Date type survives an XmlSerializer round trip.
    <Fact>
    Public Sub RiskXmlContract_RoundTripsThroughXmlSerializer()
        Dim report As New MatrixCrimReportEvent With {.ArrestDate = New [Date] With {.Year = 2019, .YearSpecified = True, .Month = 7, .MonthSpecified = True}, .EventType = "ARREST"}
        Dim serializer As New XmlSerializer(GetType(MatrixCrimReportEvent))
        Dim text As New StringWriter()
        serializer.Serialize(text, report)
        Dim back = CType(serializer.Deserialize(New StringReader(text.ToString())), MatrixCrimReportEvent)
        Assert.Equal(CShort(2019), back.ArrestDate.Year)
        Assert.Equal(CShort(7), back.ArrestDate.Month)
        Assert.False(back.ArrestDate.DaySpecified)
        Assert.Equal("ARREST", back.EventType)
    End Sub

End Class
