Imports System.IO
Imports System.Net
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ExperienceModifications
Imports Diamond.Common.Objects.PitneyBowes.PBGeocodeAddressUSAService
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports Risk = Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
Imports Diamond.Common.Objects.VehicleInfoLookup
Imports Diamond.Common.Enums.ThirdParty.IIX
Imports IIXMvr = Diamond.Common.Objects.ThirdParty.IIX.MVR
Imports ClueAuto = Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto
Imports VeriskMvr = Diamond.Common.Objects.ThirdParty.ReportObjects.VeriskIIXMVR
Imports Stubs

Public Class ThirdPartyTests

    ' The WCF order handler client, pointed at the loopback stand-in by its endpoint address.
    <Fact>
    Public Sub RiskOrderHandlerClient_AnswerCarriesBackTheOrder()
        Using server As New RiskXmlServiceStandIn()
            Dim client As New Risk.RiskXMLOrderHandlerClient(New ServiceModel.BasicHttpBinding(), New ServiceModel.EndpointAddress(server.Url))
            Dim order As New Risk.Request With {.TransactionDetails = New Risk.TransactionDetails With {.RuleplanId = 4711, .InquiryVersion = "2"}}
            Dim answer = client.handleRequest(order)
            Assert.Equal(4711, answer.Response.TransactionDetails.RuleplanId)
            Assert.Equal(CShort(Date.Now.Year), answer.Response.TransactionDetails.DateTimeCompleted.Year)
        End Using
    End Sub

    ' The SOAP geocoding client sends its Basic authorization to the stand-in at its Url.
    <Fact>
    Public Sub GeocodeClient_SendsBasicAuthorizationAndReadsTheAddress()
        KeepingAppSettings(
            Sub()
                Using server As New GeocodeServiceStandIn("user", "secret")
                    Dim client As New GeocodeAddressUSA With {.Url = server.Url, .Credentials = New NetworkCredential("user", "secret")}
                    Dim input = {New InputAddress With {.AddressLine1 = " 1 main st ", .City = "springfield", .StateProvince = "il", .PostalCode = "62701-1234"}}
                    Dim result = client.CallGeocodeAddressUSA(New options(), input)
                    Assert.Equal("1 MAIN ST", result(0).AddressLine1)
                    Assert.Equal("1234", result(0).PostalCodeAddOn)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GeocodeClient_WrongCredentialsAreRefused()
        KeepingAppSettings(
            Sub()
                Using server As New GeocodeServiceStandIn("user", "secret")
                    Dim client As New GeocodeAddressUSA With {.Url = server.Url, .Credentials = New NetworkCredential("user", "wrong")}
                    Dim ex = Assert.Throws(Of WebException)(Sub() client.CallGeocodeAddressUSA(New options(), {New InputAddress()}))
                    Assert.Equal(HttpStatusCode.Unauthorized, CType(ex.Response, HttpWebResponse).StatusCode)
                End Using
            End Sub)
    End Sub

    ' A report contract with the service's Date type survives an XmlSerializer round trip.
    <Fact>
    Public Sub RiskXmlContract_RoundTripsThroughXmlSerializer()
        Dim report As New Risk.MatrixCrimReportEvent With {.ArrestDate = New Risk.Date With {.Year = 2019, .YearSpecified = True, .Month = 7, .MonthSpecified = True}, .EventType = "ARREST"}
        Dim serializer As New XmlSerializer(GetType(Risk.MatrixCrimReportEvent))
        Dim text As New StringWriter()
        serializer.Serialize(text, report)
        Dim back = CType(serializer.Deserialize(New StringReader(text.ToString())), Risk.MatrixCrimReportEvent)
        Assert.Equal(CShort(2019), back.ArrestDate.Year)
        Assert.Equal(CShort(7), back.ArrestDate.Month)
        Assert.False(back.ArrestDate.DaySpecified)
        Assert.Equal("ARREST", back.EventType)
    End Sub

    ' One entity per driver goes out; the answer is written back onto the driver by unit number.
    <Fact>
    Public Sub MvrResponse_WritesStatusDateAndLicenceBackByUnitNumber()
        Dim driver As New Driver With {.UnitNum = New IdValue(2)}
        Dim drivers As New InsCollection(Of Driver) From {driver}
        Dim request = IIXMvr.RequestPacket.Create(drivers, 7)
        Dim entity = request.Entities.Single()
        Assert.Equal(2, entity.UnitNumber)
        Assert.Equal(7, entity.VersionId)
        entity.Status = MotorVehicleReportStatus.NotClear
        entity.ReportDate = #3/1/2024#
        entity.LicenseStatusId = 4
        IIXMvr.ResponsePacket.Create(request.Entities).UpdateItems(drivers)
        Assert.True(driver.Mvr)
        Assert.True(driver.MvrDate = #3/1/2024#)
        Assert.Equal(4, driver.LicenseStatusId)
    End Sub

    <Fact>
    Public Sub MvrResponse_ForUnknownUnitChangesNoDriver()
        Dim driver As New Driver With {.UnitNum = New IdValue(1), .LicenseStatusId = 1}
        Dim drivers As New InsCollection(Of Driver) From {driver}
        Dim stranger As New IIXMvr.Entity With {.UnitNumber = 9, .Status = MotorVehicleReportStatus.Clear, .LicenseStatusId = 5}
        IIXMvr.ResponsePacket.Create(New InsCollection(Of IIXMvr.Entity) From {stranger}).UpdateItems(drivers)
        Assert.False(driver.Mvr)
        Assert.Equal(1, driver.LicenseStatusId)
    End Sub

    ' The current carrier file writes its fixed-width records in file order.
    <Fact>
    Public Sub CurrentCarrierFile_WritesFixedWidthRecordsInOrder()
        Dim file As New CurrentCarrierFile()
        file.NP01Record.PolicyNumber = "HO-1"
        file.NP01Record.ContributingCompanyAMBestNumber = "123"
        Dim pr01 As New CurrentCarrierPR01 With {.PolicyNumber = "HO-1", .VIN = "1FT"}
        pr01.FR01Records.Add(New CurrentCarrierFR01 With {.PolicyNumber = "HO-1", .FinanceCompanyName = "FIRST BANK", .FinanceCompanyAddressZipCode = "501"})
        file.PR01Records.Add(pr01)
        Dim lines = file.ToString().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"NP01", "PR01", "FR01"}, lines.Select(Function(l) l.Substring(0, 4)).ToArray())
        Assert.Equal("00123HO-1" & Space(16), lines(0).Substring(4, 25))
        Assert.Equal("FIRST BANK", lines(2).Substring(39, 40).TrimEnd())
        Assert.Equal("00501", lines(2).Substring(136, 5))
        Assert.Equal(999, lines(2).Length)
    End Sub

    ' A PR01 record without coverages is 469 characters wide, with the form number at 321-324.
    <Fact>
    Public Sub CurrentCarrierPR01_KeepsTheFormNumberInItsColumns()
        Dim line = New CurrentCarrierPR01 With {.PolicyNumber = "HO-1", .FormNumber = "HO3"}.ToString()
        Assert.Equal(469, line.TrimEnd(ChrW(13), ChrW(10)).Length)
        Assert.Equal("HO3 ", line.Substring(320, 4))
    End Sub

    ' A coverage changed on a loaded SP01 record is found when saving.
    <Fact>
    Public Sub CurrentCarrierSP01_ChangedCoverageIsSaved()
        Dim record As New CurrentCarrierSP01()
        record.CurrentCarrierCoverages.Add(New CurrentCarrierCoverage With {.CoverageType = "BI"})
        record.ResetIsChangedAfterLoadRecursive()
        record.CurrentCarrierCoverages(0).IndividualLimit = "100000"
        Assert.True(record.ShouldSaveRecursive())
    End Sub

    ' A Corvel export keeps its segment records through the data contract.
    <Fact>
    Public Sub CorvelExport_SegmentRecordsSurviveDataContractRoundTrip()
        Dim export As New CorvelExport()
        export.ClaimSegment.Add(New CorvelExportFileClaimRecord With {.Field01 = "C1"})
        export.PatientSegment.Add(New CorvelExportFilePatientRecord With {.Field01 = "P1"})
        Dim back = MessagesTests.RoundTrip(export)
        Assert.Equal("C1", back.ClaimSegment.Single().Field01)
        Assert.Equal("P1", back.PatientSegment.Single().Field01)
    End Sub

    ' A Corvel export file buffer of blanks is sent as it is and kept on the sender.
    <Fact>
    Public Sub CorvelExportFile_BlankBufferSurvivesDataContractRoundTrip()
        Dim file As New CorvelExportFile With {.Buffer = "    "}
        Assert.Equal("    ", MessagesTests.RoundTrip(file).Buffer)
        Assert.Equal("    ", file.Buffer)
    End Sub

    ' An experience modification file is recognised by its header and its rating records parsed.
    <Fact>
    Public Sub ExperienceModificationFile_ReadsRatingRecordFromFile()
        Dim record = New String(" "c, 279).ToCharArray()
        Dim put = Sub(at As Integer, text As String) text.CopyTo(0, record, at, text.Length)
        put(0, "01") : put(2, "123456789") : put(11, "20240101") : put(26, "WC-77") : put(52, "20231215")
        put(150, "00950") : put(158, "F") : put(263, "20240101") : put(271, "20250101")
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, {"00HEADER", New String(record)})
        Using reader As New IO.StreamReader(path)
            Assert.True(ExperienceModificationFile.IsValidFileFormat(reader))
            Dim parsed = ExperienceModificationFileRecord.TryParse(reader.ReadLine())
            Assert.Equal("123456789", parsed.RiskIdentificationNumber)
            Assert.Equal(0.95D, parsed.Factor)
            Assert.True(parsed.RatingEffectiveDate = #1/1/2024#)
            Assert.True(parsed.IsValid)
        End Using
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub ExperienceModificationFile_WithoutHeaderIsRefused()
        Using reader As New IO.StreamReader(New IO.MemoryStream(Text.Encoding.ASCII.GetBytes("01123456789" & vbCrLf)))
            Assert.False(ExperienceModificationFile.IsValidFileFormat(reader))
        End Using
        Assert.Null(ExperienceModificationFileRecord.TryParse("99 not a rating record"))
    End Sub

    ' A C.L.U.E. report line kept as a data item travels through the data contract; a blank one is left out.
    <Fact>
    Public Sub ClueAutoReportBuffers_SurviveDataContractRoundTrip()
        Dim report As New ClueAuto.ClueAutoReportData()
        report.PossibleAdditionalDrivers.Add(New ClueAuto.AdditionalDriver("ADD 1 SMITH, JOHN   DOB 01/02/1980"))
        report.PossibleAdditionalDrivers.Add(New ClueAuto.AdditionalDriver("   "))
        Dim back = MessagesTests.RoundTrip(report)
        Assert.Equal("ADD 1 SMITH, JOHN   DOB 01/02/1980", back.PossibleAdditionalDrivers(0).DataLine)
        Assert.Equal("", back.PossibleAdditionalDrivers(1).DataLine)
    End Sub

    ' A vendor lookup row goes to the generic result and back; the lookup type marks its source.
    <Fact>
    Public Sub ModelIsoLookup_NormalisesToGenericAndBack()
        Dim row As New ModelISOLookup With {.ModelISOId = 31, .Year = "2019", .Make = "FORD", .Model = "F150"}
        Dim generic As New VehicleInfoLookupResults()
        ModelISOLookup.ConvertToGeneric(row, generic)
        Assert.Equal(CInt(Enums.VehicleInfoLookupType.VehicleInfoLookupType.ModelISO), generic.VehicleInfoLookupTypeId)
        Assert.Equal(2019, generic.Year)
        Dim back As New ModelISOLookup()
        ModelISOLookup.ConvertFromGeneric(generic, back)
        Assert.Equal("2019", back.Year)
        Assert.Equal("F150", back.Model)
    End Sub

    <Fact>
    Public Sub ModelIsoLookup_YearThatIsNoNumberBecomesZero()
        Dim generic As New VehicleInfoLookupResults()
        ModelISOLookup.ConvertToGeneric(New ModelISOLookup With {.Year = "19A"}, generic)
        Assert.Equal(0, generic.Year)
    End Sub

    ' An MVR report whose sender left the order number and state name unset reads them back as "".
    <Fact>
    Public Sub VeriskMvrReport_MembersLeftOutReadBackEmpty()
        Dim report As New VeriskMvr.MVRReportData With {.StateName = Nothing}
        report.GeneralReport.OrderNumber = Nothing
        Dim back = MessagesTests.RoundTrip(report)
        Assert.Equal("", back.GeneralReport.OrderNumber)
        Assert.Equal("", back.StateName)
    End Sub

    ' A changed transaction identifier on a loaded transmission marks it for saving.
    <Fact>
    Public Sub XactwareTransmission_TransactionIdentifierEditMarksChanged()
        Dim transmission As New XactwareTransmission()
        transmission.ResetIsChangedAfterLoadRecursive()
        transmission.TransactionIdentifier = "TX-9"
        Assert.True(transmission.IsChanged)
    End Sub

    ' A custom row keeps its cost new, and a Redbook engine with no manufacturer comes back
    ' from the generic result as it went in.
    <Fact>
    Public Sub CustomLookup_KeepsItsCostNew()
        Dim generic As New VehicleInfoLookupResults()
        CustomLookup.ConvertToGeneric(New CustomLookup With {.CostNew = 25000.5D, .BasePrice = 20000}, generic)
        Assert.Equal(25000.5D, generic.CostNew)
    End Sub

    <Fact>
    Public Sub RedbookLookup_EngineWithoutManufacturerRoundTrips()
        Dim generic As New VehicleInfoLookupResults()
        RedbookLookup.ConvertToGeneric(New RedbookLookup With {.Engine = "V8"}, generic, "")
        Dim back As New RedbookLookup()
        RedbookLookup.ConvertFromGeneric(generic, back)
        Assert.Equal("V8", back.Engine)
        Assert.Equal("", back.EngineManufacturer)
    End Sub

    ' The plain-argument ReplaceVehicle goes through the proxy to the service in process and
    ' hands back the service's vehicles and validation.
    <Fact>
    Public Sub AutoServiceProxy_ReplaceVehicle_InProcess()
        ProxyTests.UseServicesInProcess()
        Dim kept As New Vehicle With {.UnitNum = New IdValue(1)}
        Dim vehicles As New InsCollection(Of Vehicle) From {kept, New Vehicle With {.UnitNum = New IdValue(2)}}
        Dim errors As DiamondValidation = Nothing
        Dim proxy As New Global.Diamond.Common.Services.Proxies.AutoServices.AutoServiceProxy()

        Assert.True(proxy.ReplaceVehicle(vehicles, 40, 3, New InsCollection(Of Driver), New IdValue(2), errors))
        Assert.Same(kept, vehicles(0))
        Assert.True(vehicles(1).UnitNum = 2 AndAlso vehicles(1).PolicyId = 40 AndAlso vehicles(1).PolicyImageNum = 3)

        Assert.False(proxy.ReplaceVehicle(vehicles, 40, 3, New InsCollection(Of Driver), New IdValue(9), errors))
        Assert.True(errors.HasAnyItems())
    End Sub

    ' Changing only the salvage auction number of a loaded record marks it for saving.
    <Fact>
    Public Sub IaaTransmission_SalvageAuctionNumberChangeMarksRecordChanged()
        Dim record As New IAATransmission()
        record.ResetIsChangedAfterLoadRecursive()
        record.SalvageAuctionNum = 2
        Assert.True(record.IsChanged)
    End Sub

    ' A flood rating score changed on a loaded record is found when saving.
    <Fact>
    Public Sub PropertyRiskInfo_ChangedFloodRatingScoreIsSaved()
        Dim record As New PropertyRiskInfoTransmission()
        record.PropertyRiskInfoTransmissionFloodRatingScore.Add(New PropertyRiskInfoTransmissionFloodRatingScore With {.Score = 3})
        record.ResetIsChangedAfterLoadRecursive()
        Assert.False(record.ShouldSaveRecursive())
        record.PropertyRiskInfoTransmissionFloodRatingScore(0).Score = 7
        Assert.True(record.ShouldSaveRecursive())
    End Sub

    ' An IVANS payment record keeps its values through the data contract.
    <Fact>
    Public Sub IvansPaymentInfo_SurvivesDataContractRoundTrip()
        Dim back = MessagesTests.RoundTrip(New IVANS.ClaimsDownload.PaymentInfo With {.ClaimControlId = 12, .Amount = 1250.75D, .CheckNumber = "1001"})
        Assert.Equal(12, back.ClaimControlId)
        Assert.Equal(1250.75D, back.Amount)
        Assert.Equal("1001", back.CheckNumber)
    End Sub

    ' A score read from a payload without a risk group message gives empty text.
    <Fact>
    Public Sub RcposScore_MissingRiskGroupMessageReadsAsEmpty()
        Assert.Equal("", MessagesTests.RoundTrip(New RCPOSScore With {.RiskGroupMessage = Nothing}).RiskGroupMessage)
    End Sub

    ' A score reason changed on a loaded RCPOS driver is found when saving.
    <Fact>
    Public Sub RcposImportedDriver_ChangedScoreReasonIsSaved()
        Dim driver As New RCPOSImportedDriver()
        driver.RCPOSScoreReason.Add(New RCPOSScoreReason With {.Code = "A1"})
        driver.ResetIsChangedAfterLoadRecursive()
        driver.RCPOSScoreReason(0).Code = "B2"
        Assert.True(driver.ShouldSaveRecursive())
    End Sub

    ' An insured and an ordering company built from an entity carry its address's state.
    <Fact>
    Public Sub MetroInsured_FromEntityCarriesTheState()
        Dim states As New DataTable
        states.Columns.Add("state_id", GetType(Integer)) : states.Columns.Add("state") : states.Columns.Add("statename") : states.Columns.Add("country_id", GetType(Integer))
        states.Rows.Add(70, "ON", "Ontario", 2)
        Objects.Utility.SetStates(states)
        Dim entity As New Entity
        entity.Address.City = "Toronto"
        entity.Address.StateId = 70
        Assert.Equal("ON", New Metro.Insured(entity).State)
        Assert.Equal("ON", New Metro.OrderingCompany(entity).State)
    End Sub

    ' A policyholder and a flood answer are written under their data member names.
    <Fact>
    Public Sub Policyholders_WrittenUnderDataMemberNames()
        Assert.Contains(">PH1</Code>", New Policyholders With {.Code = "PH1"}.ToDataContractXML())
        Assert.Contains(">9.5</FloodPrice>", New MunichRE.InDepthInformation With {.FloodPrice = 9.5D}.ToDataContractXML())
    End Sub

    ''' <summary>
    ''' Under Mono the first SOAP client puts the web configuration system in place, which hides
    ''' this process's appSettings from every later test; the one in use before is put back.
    ''' </summary>
    Friend Shared Sub KeepingAppSettings(test As Action)
        Dim field = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        Dim configSystem = field?.GetValue(Nothing)
        Try
            test()
        Finally
            If configSystem IsNot Nothing Then field.SetValue(Nothing, configSystem)
        End Try
    End Sub

End Class
