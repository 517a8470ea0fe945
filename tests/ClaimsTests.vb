Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.DC.Talrenix
Imports Diamond.Common.Services.Proxies.AttachmentServices
Imports Diamond.Common.Tests.Stubs.PolicySearchService

''' <summary>
''' Exercises claim objects: digital-payment routing and validation in BaseDigitalPayment, policy
''' search through a client against a loopback host, DataContract XML round trips, and the
''' attachment proxy in process. It borrows helpers from PolicyTests, MessagesTests and ProxyTests.
''' </summary>
Public Class ClaimsTests

    ''' <summary>
    ''' Wraps one phone in the collection type that the digital-payment methods take; callers can
    ''' Add more, as the vendor test does with e-mails.
    ''' </summary>
    Private Shared Function Phones(type As PhoneType, number As String) As InsCollection(Of Phone)
        Return New InsCollection(Of Phone) From {New Phone With {.TypeId = type, .Number = number}}
    End Function

    Private Shared Function Emails(type As EMailType, address As String) As InsCollection(Of Email)
        Return New InsCollection(Of Email) From {New Email With {.TypeId = type, .Address = address}}
    End Function

    ''' <summary>
    ''' Interface config 7 must match the id that the person test passes to
    ''' GetClaimPayeeDigitalPayment. The two flags decide which contact data Valid then requires.
    ''' </summary>
    Private Shared Function OptedIn(email As Boolean, text As Boolean) As Payee.DigitalPayment
        Return New Payee.DigitalPayment With {.InterfaceConfigId = 7, .OptIn = True, .SendEmailNotification = email, .SendTextNotification = text}
    End Function

    ' A vendor payee is routed to its business contacts; a person with a cell phone and an
    ' opted-in e-mail is valid and gets the text message.
    <Fact>
    Public Sub DigitalPaymentRoutesVendorAndPerson()
        ' A vendor flag with sub type 3. VendorWithoutSubTypeIsRefused shows that the same flag
        ' without a sub type fails.
        Dim vendor As New Payee.Payee With {.Vendor = YesNo.Yes, .ClaimPayeeSubTypeId = 3}
        Dim vendorEmails = Emails(EMailType.Home, "home@vendor.test")
        ' The home address comes first and the business one second. The expected business result
        ' shows that a vendor's address is picked by type, not by position.
        vendorEmails.Add(New Email With {.TypeId = EMailType.Business, .Address = "pay@vendor.test"})
        Dim isVendor = BaseDigitalPayment.GetIsVendor(Nothing, vendor, 1)
        Assert.True(isVendor)
        Assert.Equal("pay@vendor.test", BaseDigitalPayment.GetEmailAddress(isVendor, 1, vendorEmails))
        Dim validation As New DiamondValidation
        ' The vendor passes with only a business phone and e-mail notification on. The trailing
        ' False, True are passed alike in every Valid call here.
        Assert.True(BaseDigitalPayment.Valid(OptedIn(True, False), Nothing, vendor, 1, Phones(PhoneType.Business, "(317)555-0100"), vendorEmails, 1, False, True, validation))

        Dim person As New Payee.Payee
        Dim payment = OptedIn(True, True)
        person.DigitalPayments.Add(payment)
        ' A cellular number is needed because text notification is on. The refusal test shows that
        ' a missing cell number is reported for texts.
        Dim cell = Phones(PhoneType.Cellular, "(317)555-0199")
        Dim personValidation As New DiamondValidation
        ' Assert.Same checks that the lookup returns the instance added to DigitalPayments, not a
        ' copy.
        Assert.Same(payment, BaseDigitalPayment.GetClaimPayeeDigitalPayment(person, 7))
        Assert.True(BaseDigitalPayment.Valid(payment, Nothing, person, 1, cell, Emails(EMailType.Home, "me@home.test"), 1, False, True, personValidation))
        Assert.Equal("(317)555-0199", BaseDigitalPayment.GetPhoneNumber(1, cell))
        ' False for the existing flag and Nothing for the old payment and old phones make this a
        ' new record, so text on means the message is sent.
        Assert.True(BaseDigitalPayment.ShouldSendDigitalPaymentMessage(payment, False, Nothing, cell, Nothing))
    End Sub

    <Fact>
    Public Sub DigitalPaymentWithoutContactDataIsRefused()
        Dim validation As New DiamondValidation
        ' Empty phone and e-mail lists with both notifications on give two separate messages, one
        ' for each missing number.
        Dim valid = BaseDigitalPayment.Valid(OptedIn(True, True), Nothing, New Payee.Payee, 1, New InsCollection(Of Phone), New InsCollection(Of Email), 1, False, True, validation)
        Assert.False(valid)
        ' The Contains checks match the exact message texts, so any rewording in the validation
        ' breaks them.
        Dim messages = PolicyTests.Messages(validation)
        Assert.Contains("Digital Payment - Phone Number required for notifications.", messages)
        Assert.Contains("Digital Payment - Cellular Phone Number required for text notifications.", messages)
        ' An existing record whose cell number is unchanged and that already texted sends nothing.
        Dim payment = OptedIn(False, True)
        ' True marks the record as existing. The old payment is an equal copy and both phone lists
        ' are empty, so nothing differs from what was stored.
        Assert.False(BaseDigitalPayment.ShouldSendDigitalPaymentMessage(payment, True, OptedIn(False, True), New InsCollection(Of Phone), New InsCollection(Of Phone)))
    End Sub

    <Fact>
    Public Sub VendorWithoutSubTypeIsRefused()
        Dim validation As New DiamondValidation
        Dim vendor As New Payee.Payee With {.Vendor = YesNo.Yes}
        ' IsVendor's result feeds ValidVendorPayeeSubType, which reports the missing sub type into
        ' the validation instead of throwing.
        Assert.False(BaseDigitalPayment.ValidVendorPayeeSubType(vendor, BaseDigitalPayment.IsVendor(vendor, 1), validation))
        Assert.True(validation.HasAnyItems())
        ' A negative version counts as a vendor even without the payee flag.
        Assert.True(BaseDigitalPayment.IsVendor(New Payee.Payee, -1))
    End Sub

    ' Summary and detail searches through the client against the loopback stand-in.
    <Fact>
    Public Sub PolicySearchThroughClient()
        ' CAP 1001 has location B1 with ZIP 46204 and B2 without one. Coverage PD differs from BI
        ' only by its 2024-02-01 cancel date, which falls before the 2024-03-01 loss date used
        ' below.
        Dim policy As New DC.Talrenix.Policy With {.PolicyNumber = "CAP 1001", .PolicySource = "PAS", .DateEffective = "2024-01-01", .DateExpire = "2025-01-01",
            .Locations = {New LocationInfoType With {.BuildingId = "B1", .Address = New DC.Talrenix.AddressType With {.PostalCode = "46204"}}, New LocationInfoType With {.BuildingId = "B2"}},
            .Coverages = {New CoverageType With {.Type = "BI", .DateEffective = "2024-01-01", .DateExpire = "2025-01-01"},
                          New CoverageType With {.Type = "PD", .DateEffective = "2024-01-01", .DateExpire = "2025-01-01", .DateCancel = "2024-02-01"}}}
        ' CAP 2002's term ends 2024-01-01, before the loss date, and it has no ZIP, so neither
        ' search should return it.
        Dim other As New DC.Talrenix.Policy With {.PolicyNumber = "CAP 2002", .DateEffective = "2023-01-01", .DateExpire = "2024-01-01"}
        ' The host serves the in-memory service over its own binding and address. End Using
        ' disposes it after the client is closed.
        Using host As New PolicySearchHost(New PolicySearchService({policy, other}))
            Dim client As New PolicyServiceClient(host.Binding, host.Address)
            ' The summary search matches by postal code alone, and the RequestId comes back as
            ' RequestID.
            Dim summary = client.SummarySearch(New SummarySearchRequest With {.LossDate = "2024-03-01", .RequestId = "R1",
                .RiskUnitSearch = New RiskUnitSearchType With {.LocationSearch = New LocationSearchType With {.Address = New DC.Talrenix.AddressType With {.PostalCode = "46204"}}}})
            Assert.Equal("R1", summary.RequestID)
            Assert.Equal("CAP 1001", summary.Policies.Single().PolicyNumber)
            ' The lower-case "cap 1001" still finds the policy. Only BI survives the loss-date
            ' check, and only B2, the one risk unit asked for, is returned.
            Dim detail = client.DetailSearchAsync(New DetailSearchRequest With {.PolicyNumber = "cap 1001", .LossDate = "2024-03-01",
                .RiskUnitList = {New RiskUnitItemType With {.RiskUnitID = "B2"}}}).Result
            Assert.Equal("BI", detail.Policy.Coverages.Single().Type)
            Assert.Equal("B2", detail.Policy.Locations.Single().BuildingId)
            ' For a policy whose term ended before the loss, the answer carries no policy and a
            ' NOTFOUND error code rather than a fault.
            Dim missing = client.DetailSearch(New DetailSearchRequest With {.PolicyNumber = "CAP 2002", .LossDate = "2024-03-01"})
            Assert.Null(missing.Policy)
            Assert.Equal("NOTFOUND", missing.ErrorMessages.Single().ErrorCode)
            ' The client is closed before End Using disposes the host under it.
            client.Close()
        End Using
    End Sub

    ' A claim with a claimant and its features survives DataContract XML; the hooks leave
    ' blank text out of the message and give back empty strings on both sides.
    <Fact>
    Public Sub ClaimRoundTripsWithFeaturesAndClaimant()
        ' A description of spaces only exercises the blank-text handling.
        Dim claim As New Claim With {.ClaimControlId = 41, .vTreeDescription = "   "}
        Dim claimant As New ClaimClaimantData With {.ClaimantNum = 1, .Feature = New InsCollection(Of ClaimFeatureData)}
        For n = 1 To 2
            Dim feature As New ClaimFeatureData With {.Feature = New Feature.FeatureData}
            ' The claimant's feature row wraps FeatureData, which wraps the feature record itself,
            ' hence the triple Feature.
            feature.Feature.Feature.ClaimFeatureNum = n
            feature.Feature.Feature.Description = "Feature " & n
            claimant.Feature.Add(feature)
        Next
        claim.Claimants.Add(claimant)

        ' Writing the XML already changes the source object: the element is left out, and the
        ' property now reads as an empty string.
        Dim xml = claim.ToDataContractXML()
        Assert.DoesNotContain("vTreeDescription", xml)
        Assert.Equal(String.Empty, claim.vTreeDescription)

        ' Reading back gives an empty string as well, not Nothing.
        Dim copy = InsObject.FromDataContract(Of Claim)(xml)
        Assert.Equal(41, copy.ClaimControlId)
        Assert.Equal(String.Empty, copy.vTreeDescription)
        Dim copied = copy.Claimants.Single()
        Assert.Equal(1, copied.ClaimantNum)
        ' Features must come back in the order they were added.
        Assert.Equal({"Feature 1", "Feature 2"}, copied.Feature.Select(Function(f) f.Feature.Feature.Description).ToArray())

        ' Fill copies the read claim into a fresh one, children included.
        Dim filled As New Claim
        filled.Fill(copy, True)
        Assert.Equal(41, filled.ClaimControlId)
        Assert.Equal(2, filled.Claimants.Single().Feature.Count)
    End Sub

    ' The attachment proxy's plain-argument AttachFile fills the request and hands back the
    ' attachment from the in-process stand-in.
    <Fact>
    Public Sub AttachFileWithPlainArgumentsInProcess()
        ' Points the proxy at the in-process services. This switch is process-wide, which is why
        ' the tests run one at a time.
        ProxyTests.UseServicesInProcess()
        Dim keys As New Attachments.AttachKeys With {.ClaimControlId = 41, .UsersId = 7}
        ' The asserts show where the positional arguments land: 2 in AttachmentTypeCategoryId as a
        ' Short, True in IsPrivate, and UsersId taken from the keys.
        Dim item = New AttachmentServiceProxy().AttachFile(keys, "Police report", {1, 2, 3}, "report.pdf", 4, 2, True)
        Assert.Equal("report.pdf", item.Name)
        Assert.Equal("Police report", item.Description)
        Assert.Equal(New Byte() {1, 2, 3}, item.FileBytes)
        Assert.Equal(7, item.UsersId)
        Assert.Equal(CShort(2), item.AttachmentTypeCategoryId)
        Assert.True(item.IsPrivate)
    End Sub

    ' A payee whose levies, W9 notices and digital payments were never read still writes and reads back.
    <Fact>
    Public Sub NewPayeeRoundTripsWithoutReadingItsLists()
        Dim payee As New Payee.Payee With {.ClaimPayeeSubTypeId = 3}
        ' A payee whose lists were never read writes and reads back; Levies then comes back empty,
        ' not Nothing.
        Dim copy = InsObject.FromDataContract(Of Payee.Payee)(payee.ToDataContractXML())
        Assert.Equal(3, copy.ClaimPayeeSubTypeId)
        Assert.Empty(copy.Levies)
    End Sub

    ' A witness row is written under its plain contract name.
    <Fact>
    Public Sub WitnessRowIsWrittenUnderItsContractName()
        Dim witness As New Witness.WitnessForLoad With {.ClaimWitnessNum = 2}
        ' The class is WitnessForLoad, but the element is named ClaimWitnessForLoad. The trailing
        ' space makes the match end at the full element name.
        Assert.Contains("<ClaimWitnessForLoad ", witness.ToDataContractXML())
    End Sub

    ' A reconciled check keeps its flag next to its reconciled date.
    <Fact>
    Public Sub CheckInfoKeepsReconciledFlag()
        Dim check As New LegacyCheckInfo With {.Reconciled = True, .ReconciledDate = #2024-03-01#}
        ' Both the flag and the date must survive the round trip; losing either fails here.
        Dim copy = MessagesTests.RoundTrip(check)
        Assert.True(copy.Reconciled)
        Assert.Equal(#2024-03-01#, copy.ReconciledDate)
    End Sub

    ' A dashboard template keeps its control links on the wire.
    <Fact>
    Public Sub DashboardTemplateKeepsControlLinks()
        Dim template As New Dashboard.Template With {.ClaimsDashboardTemplateId = 4, .Description = "Desk"}
        ' The link repeats template id 4, and only its ReportId is checked after the round trip.
        template.TemplateControlLinks.Add(New Dashboard.TemplateControlLink With {.ClaimsDashboardTemplateId = 4, .ReportId = 9})
        Dim copy = InsObject.FromDataContract(Of Dashboard.Template)(template.ToDataContractXML())
        Assert.Equal(9, copy.TemplateControlLinks.Single().ReportId)
    End Sub

    ' A restricted user keeps its display name on the wire.
    <Fact>
    Public Sub RestrictedUserKeepsItsNameOnTheWire()
        Dim user As New PersonnelUserRestrict With {.UsersId = 7, .UserName = "jsmith"}
        Dim copy = InsObject.FromDataContract(Of PersonnelUserRestrict)(user.ToDataContractXML())
        Assert.Equal("jsmith", copy.UserName)
    End Sub

    ' A loss notice third party gives the same policy keys through the policy-object interface.
    <Fact>
    Public Sub LossNoticeThirdPartyPolicyKeysThroughInterface()
        Dim party As New LossNotice.ThirdParty With {.PolicyId = 12, .PolicyImageNum = 2}
        ' The cast shows that ThirdParty implements IInsPolicyObject. Reads and writes through the
        ' interface reach the same fields, as the image number set below shows.
        Dim policyObject = DirectCast(party, Interfaces.IInsPolicyObject)
        Assert.Equal(12, policyObject.PolicyId)
        Assert.Equal(2, policyObject.PolicyImageNum)
        policyObject.PolicyImageNum = 3
        Assert.Equal(3, party.PolicyImageNum)
    End Sub
End Class
