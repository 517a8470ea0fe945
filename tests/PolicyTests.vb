Imports System.Data
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects.Policy.PolicyForms
Imports AgencyGroup = Diamond.Common.Objects.Policy.Agency.AgencyGroup
Imports PolicyObject = Diamond.Common.Objects.Policy.Policy
Imports SRAccount = Diamond.Common.Objects.Process.SR2226
Imports SRRules = Diamond.Common.Objects.Policy.SR2226.Extensions

Public Class PolicyTests

    ''' <summary>
    ''' Flattens validation items into their messages in ValidationItems order, so tests can compare
    ''' an exact ordered list with Assert.Equal or search one with Contains.
    ''' </summary>
    Friend Shared Function Messages(validation As DiamondValidation) As List(Of String)
        Return validation.ValidationItems.Select(Function(x) x.Message).ToList()
    End Function

    ''' <summary>
    ''' A parentId of 0 matches no group in these tests and so marks a root, while a parentId equal
    ''' to id makes a self-parented group.
    ''' </summary>
    Private Shared Function Group(id As Integer, parentId As Integer) As AgencyGroup
        Return New AgencyGroup With {.AgencyGroupId = id, .ParentAgencyGroupId = parentId}
    End Function

    ' A risk names its own unit number to its children, takes its parent's number, and lists
    ' the codes of its coverages.
    <Fact>
    Public Sub RisksLinkToParentsAndListCoverageCodes()
        ' Typed as IObjWithUnitNum, so the calls go through that interface to get the property and
        ' field names under which children of a package part carry its unit number.
        Dim part As IObjWithUnitNum = New PackagePart()
        Assert.Equal("PackagePartNum", part.ParentUnitNumPropertyName())
        Assert.Equal("packagepart_num", part.ParentUnitNumFieldName())

        Dim section As New SectionCoverage()
        ' The field name in ParentData picks which parent number gets set; "location_num" lands in
        ' LocationNum with id 4.
        section.SetParentNums({New ParentData(4, "location_num")})
        Assert.Equal(4, section.LocationNum.Id)

        Dim aircraft As New Aircraft()
        aircraft.Coverages.Add(New Coverage With {.CoverageCodeId = 7})
        aircraft.Coverages.Add(New Coverage With {.CoverageCodeId = 9})
        ' The ids come back in the order the coverages were added: 7 and then 9.
        Assert.Equal(New Integer() {7, 9}, aircraft.GetCoverageCodeIds())
    End Sub

    ' A pilot's loss histories link through the pilot's own table, keyed by its own unit number.
    <Fact>
    Public Sub PilotLossHistoriesLinkByPilotNumber()
        ' If LossHistories had no LinkTableAttribute, link would be Nothing and the next line
        ' would throw, so the attribute's presence is part of the check.
        Dim link = CType(Attribute.GetCustomAttribute(GetType(Pilot).GetProperty("LossHistories"), GetType(Attributes.LinkTableAttribute)), Attributes.LinkTableAttribute)
        Assert.Equal("PilotLossHistoryLink", link.TableName)
        ' The link table's primary key must contain the pilot's own unit-number field name, so
        ' loss histories are keyed by the pilot and not by some other parent.
        Assert.Contains(New Pilot().ParentUnitNumFieldName(), link.PrimaryKey)
    End Sub

    ' Blank text goes over the wire as nothing and reads back as "".
    <Fact>
    Public Sub FilingInfoRoundTripsThroughDataContract()
        ' CaseNumber holds two spaces only, while StateId and FilingRequiredTypeId hold real
        ' values that must survive.
        Dim filing As New FilingInfo With {.CaseNumber = "  ", .StateId = 16, .FilingRequiredTypeId = 1}
        Dim xml As String = filing.ToDataContractXML()

        ' Blank text is left out of the XML entirely.
        Assert.DoesNotContain("CaseNumber", xml)
        ' Writing the XML also empties the sender's own CaseNumber, so the sending object changes,
        ' not just the copy.
        Assert.Equal("", filing.CaseNumber)
        Dim back As FilingInfo = InsObject.FromDataContract(Of FilingInfo)(xml)
        ' The missing element reads back as "", not Nothing.
        Assert.Equal("", back.CaseNumber)
        Assert.Equal(16, back.StateId)
    End Sub

    ' Rule: a notice keeps its agency name as text on the wire.
    <Fact>
    Public Sub ImportantNoticeKeepsItsAgencyName()
        ' The agency name is checked on the primary notice and on its secondary notice, because
        ' the child is written inside the parent's XML.
        Dim notice As New ImportantNoticePrimary With {.AgencyCode = "0042", .AgencyName = "Main Street Agency"}
        notice.SecondaryNotices.Add(New ImportantNoticeSecondary With {.AgencyName = "Main Street Agency"})
        Dim back = InsObject.FromDataContract(Of ImportantNoticePrimary)(notice.ToDataContractXML())
        Assert.Equal("Main Street Agency", back.AgencyName)
        Assert.Equal("Main Street Agency", back.SecondaryNotices.Single().AgencyName)
    End Sub

    ' Rule: every policy data contract (each member named once) writes and reads back.
    <Fact>
    Public Sub EveryPolicyContractRoundTrips()
        Dim failures As New List(Of String)
        ' StartsWith on the namespace takes in every sub-namespace under the Policy and Process
        ' prefixes, not just the two namespaces themselves.
        For Each contractType In GetType(Location).Assembly.GetTypes().Where(
                Function(t) t.Namespace IsNot Nothing AndAlso (t.Namespace.StartsWith("Diamond.Common.Objects.Policy") OrElse t.Namespace.StartsWith("Diamond.Common.Objects.Process")) AndAlso
                    Not t.IsAbstract AndAlso Not t.IsGenericTypeDefinition AndAlso t.IsDefined(GetType(Runtime.Serialization.DataContractAttribute), False) AndAlso
                    t.GetConstructor(Type.EmptyTypes) IsNot Nothing)
            Try
                Dim serializer As New Runtime.Serialization.DataContractSerializer(contractType)
                Using stream As New IO.MemoryStream
                    ' A fresh instance is written as constructed; unlike DomainContractsRoundTrip,
                    ' no enum fields are reset first, so a default enum value must serialize as it
                    ' is.
                    serializer.WriteObject(stream, Activator.CreateInstance(contractType))
                    stream.Position = 0
                    ' The object read back is discarded; only the absence of an exception is
                    ' tested, not its type.
                    serializer.ReadObject(stream)
                End Using
            Catch ex As Exception
                ' The inner exception's message is reported when there is one, and the outer
                ' message otherwise.
                failures.Add(contractType.FullName & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        ' Failures are gathered so that one run lists every broken contract, not just the first
        ' one.
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
    End Sub

    ' The copy is a new, unprocessed form with its own additional-info rows.
    <Fact>
    Public Sub CopyToNewFormViewStartsAnUnsavedForm()
        Dim source As New PolicyFormView With {.Description = "Declarations", .PolicyFormNum = 5, .Processed = True,
            .PolicyFormAdditionalInfo = New InsCollection(Of PolicyFormAdditionalInfo)}
        source.PolicyFormAdditionalInfo.Add(New PolicyFormAdditionalInfo With {.PolicyFormNum = 5, .PolicyFormAdditionalInfoNum = 2, .AddInfo = "x"})

        ' 42 is expected to come back as the copy's UsersId.
        Dim copy As PolicyFormView = PolicyFormView.CopyToNewFormView(source, 42)

        ' The copy is reset to number 0 and marked as a new, unprocessed form, while its
        ' description is carried over.
        Assert.Equal(0, copy.PolicyFormNum)
        Assert.True(copy.NewForm)
        Assert.False(copy.Processed)
        Assert.Equal(42, copy.UsersId)
        Assert.Equal("Declarations", copy.Description)
        Dim info As PolicyFormAdditionalInfo = copy.PolicyFormAdditionalInfo.Single()
        ' The additional-info row is a new object, not shared with the source, and its number is
        ' reset to 0 while its AddInfo text is kept.
        Assert.NotSame(source.PolicyFormAdditionalInfo(0), info)
        Assert.Equal(0, info.PolicyFormAdditionalInfoNum)
        Assert.Equal("x", info.AddInfo)
    End Sub

    <Fact>
    Public Sub LocationDisplayTextShowsNumberAndAddress()
        Dim location As New Location()
        ' True asks for the short text; a location without a display number reads as "(new)".
        Assert.Equal("Location (new)", location.DisplayText(True))

        ' DisplayNum is set through IPDetObjWithDisplayNum, because that is where the test reaches
        ' it.
        CType(location, IPDetObjWithDisplayNum).DisplayNum = 3
        location.Address = New Address With {.StreetName = "Main St", .City = "Springfield"}
        Assert.Equal("Location 3", location.DisplayText(True))
        ' The long form appends " - " and the address's display text with its line breaks removed.
        Assert.Equal("Location 3 - " & location.Address.DisplayAddress.Replace(Environment.NewLine, ""), location.DisplayText())
    End Sub

    ' Every active process configuration is checked and every fault reported.
    <Fact>
    Public Sub SR2226ProcessConfigurationsAreValidated()
        Dim items As New InsCollection(Of SRAccount.AccountProcessConfiguration)
        items.Add(New SRAccount.AccountProcessConfiguration With {.DetailStatusCodeId = 1, .CompanyId = 3, .LobId = 1, .ExploreAccountNumber = "A1"})
        ' Worked case: the first active row has no state and reports State 0, and this second
        ' active row has state 16 but no account number.
        items.Add(New SRAccount.AccountProcessConfiguration With {.DetailStatusCodeId = 1, .CompanyId = 3, .StateId = 16, .LobId = 1})
        ' Status 2 makes the row inactive, and it produces no message, which is why exactly two
        ' items are expected.
        items.Add(New SRAccount.AccountProcessConfiguration With {.DetailStatusCodeId = 2})
        Dim validation As New DiamondValidation

        Assert.False(SRRules.Validate(items, PolicyAction.Save, validation))
        Assert.Equal(2, validation.ValidationItems.Count)
        ' Each message names its row as (Company, State, Lob), so faults in similar rows can be
        ' told apart.
        Assert.Contains(Messages(validation), Function(m) m.Contains("(Company 3, State 0, Lob 1)") AndAlso m.Contains("state must be provided"))
        Assert.Contains(Messages(validation), Function(m) m.Contains("(Company 3, State 16, Lob 1)") AndAlso m.Contains("account number"))
    End Sub

    <Fact>
    Public Sub ProducerLicenseReportsEachMissingValue()
        ' ExpirationDate is never set, which yields the invalid-expiration message, while the
        ' empty number and state 0 yield the other two.
        Dim license As New ProducerLicense With {.LicenseNumber = "", .EffectiveDate = New Date(2026, 1, 1), .LicenseStateId = 0}
        Dim validation As New DiamondValidation

        Assert.False(license.Valid("License 1", validation))
        ' All three faults are reported in this fixed order, each prefixed with the label passed
        ' to Valid; checking does not stop at the first fault.
        Assert.Equal({"License 1: License number is required.", "License 1: Expiration date is invalid.", "License 1: License state is required."}, Messages(validation))
    End Sub

    <Fact>
    Public Sub AgencyGroupFindsAncestorsAndDescendants()
        ' Worked tree: 5 is the root, 7 sits under 5, and 9 and 11 sit under 7; the self-parented
        ' 13 takes no part in these results.
        Dim groups As New List(Of AgencyGroup) From {Group(5, 0), Group(7, 5), Group(9, 7), Group(11, 7), Group(13, 13)}

        Dim middle As AgencyGroupRelationshipInfo = groups(1).GetRelationshipInfo(groups)
        ' Ancestors are given negative depths, so 5 is one level above 7 at -1.
        Assert.Equal({"5:-1"}, middle.Ancestors.Select(Function(x) x.AgencyGroupId & ":" & x.Depth))
        Assert.Equal({"9:1", "11:1"}, middle.Descendants.Select(Function(x) x.AgencyGroupId & ":" & x.Depth))

        Dim top As AgencyGroupRelationshipInfo = groups(0).GetRelationshipInfo(groups)
        ' Parent id 0 matches no group, so the root has no ancestors.
        Assert.Empty(top.Ancestors)
        ' Descendant depth counts levels down from the starting group: 7 is at 1, and 9 and 11 are
        ' at 2.
        Assert.Equal({"7:1", "9:2", "11:2"}, top.Descendants.Select(Function(x) x.AgencyGroupId & ":" & x.Depth))
    End Sub

    ' Snapshots from a live policy and package part, and the summary read from a row.
    <Fact>
    Public Sub ReadOnlySnapshotsCopyTheLiveObjects()
        Dim policy As New PolicyObject With {.PolicyId = New IdValue(12), .CurrentPolicy = "PA-1"}
        Dim snapshot As New ReadOnlyPolicy(policy)
        Assert.Equal(12, snapshot.PolicyId.Id)
        Assert.Equal("PA-1", snapshot.CurrentPolicy)

        Dim part As New PackagePart With {.UnitNum = New IdValue(2), .WrittenPremium = 150D}
        Dim partSnapshot As New ReadOnlyPackagePart(part)
        ' The part's UnitNum appears in the snapshot as PackagePartNum.
        Assert.Equal(2, partSnapshot.PackagePartNum.Id)
        Assert.Equal(150D, partSnapshot.WrittenPremium)
    End Sub

    <Fact>
    Public Sub PolicyPropertiesReadFromDataRow()
        Dim table As New DataTable()
        For Each name In {"client_id", "policystatuscode_id", "version_id"}
            table.Columns.Add(name, GetType(Integer))
        Next
        For Each name In {"eff_date", "exp_date", "teff_date", "texp_date", "lobname", "policy", "statusdscr", "statename", "transdscr"}
            table.Columns.Add(name, GetType(String))
        Next
        ' Values follow column order: the three integer columns first, then the nine text columns,
        ' with texp_date given as DBNull.
        Dim row As DataRow = table.Rows.Add(8, 1, 3, "01/01/2026", "01/01/2027", "06/01/2026", DBNull.Value, "Auto", "PA-1", "In Force", "Indiana", "Endorsement")

        ' The two constructor arguments are passed as they stand; the assertions below check only
        ' values read from the row.
        Dim properties As New PolicyProperties(12, 2)
        ' The DBNull in texp_date does not make the read fail.
        properties.ReadFromDataRow(row)

        Assert.Equal(8, properties.ClientId)
        Assert.Equal("PA-1", properties.PolicyNumber)
        ' teff_date arrives as text and is read as a date.
        Assert.Equal(New Date(2026, 6, 1), properties.TransactionEffectiveDate.DateTime)
        Assert.Equal(3, properties.VersionId)
        ' The row has no column for the transaction user, and the missing column leaves
        ' TransactionUsersName as Nothing instead of throwing.
        Assert.Null(properties.TransactionUsersName)
    End Sub

    ' Rule: a missing SR2226 configuration is refused before any directory is looked at.
    <Fact>
    Public Sub MissingSR2226ConfigurationIsRefused()
        Dim validation As New DiamondValidation
        ' CType gives Nothing the configuration type, so the single-configuration overload of
        ' Validate is chosen, not the collection overload.
        Assert.False(SRRules.Validate(CType(Nothing, SRAccount.AccountConfiguration), PolicyAction.Save, validation))
        Assert.Equal({"SR2226 Account Configuration is missing"}, Messages(validation))
    End Sub

    ' Rule: a list without any active process configuration asks for one; an empty list adds nothing.
    <Fact>
    Public Sub SR2226NeedsOneActiveProcessConfiguration()
        Dim inactive As New InsCollection(Of SRAccount.AccountProcessConfiguration)
        inactive.Add(New SRAccount.AccountProcessConfiguration With {.DetailStatusCodeId = 2})
        Dim validation As New DiamondValidation

        Assert.False(SRRules.Validate(inactive, PolicyAction.Save, validation))
        ' A list with only inactive rows yields the one "at least one" message.
        Assert.Contains("At least one Export Process Configuration is required.", Messages(validation).Single())
        ' The same validation is reused, so the single item asserted below shows that an empty
        ' list adds no item of its own, although Validate still returns False.
        Assert.False(SRRules.Validate(New InsCollection(Of SRAccount.AccountProcessConfiguration), PolicyAction.Save, validation))
        Assert.Single(validation.ValidationItems)
    End Sub

    ' Rule: clearing a producer's spouse leaves no spouse behind and does not throw.
    <Fact>
    Public Sub ClearingAgencyProducerSpouseLeavesAnEmptySpouse()
        Dim producer As New AgencyProducer()
        producer.Spouse = New AgencyProducerSpouse()
        ' Assigning a spouse stamps it with the producer-spouse name/address source.
        Assert.Equal(NameAddressSource.AgencyProducerSpouse, producer.Spouse.NameAddressSourceId)

        producer.Spouse = Nothing

        ' After clearing, Spouse still reads as an object, not Nothing, and it is not marked as
        ' changed.
        Assert.NotNull(producer.Spouse)
        Assert.False(producer.Spouse.IsChanged)
    End Sub

    ' Rule: a document marked received reads as received.
    <Fact>
    Public Sub PolicyDocumentKeepsTheReceivedFlag()
        Dim document As New PolicyDocument With {.DocumentReceived = True}
        Assert.True(document.DocumentReceived)
        ' Setting the flag through the initializer also marks the document as changed.
        Assert.True(document.IsChanged)
    End Sub

    ' Rule: reading the youthful operator count leaves the entries already held as they are.
    <Fact>
    Public Sub ReadingYouthfulOperatorKeepsTheEntries()
        Dim info As New PolicyInfo With {.YouthfulOperators = New InsCollection(Of YouthfulOperator)}
        info.YouthfulOperators.Add(New YouthfulOperator With {.YouthfulOperatorCount = 2})
        info.YouthfulOperators.Add(New YouthfulOperator With {.YouthfulOperatorTypeId = 2, .YouthfulOperatorCount = 1})

        ' Worked read: the entries hold counts 2 and 1, and the result is 2, the first entry's
        ' count with no type set, not the sum 3.
        Assert.Equal(2, info.YouthfulOperator)
        ' Reading did not add or remove entries.
        Assert.Equal(2, info.YouthfulOperators.Count)
    End Sub

    ' Rule: the youthful operator count can be set on a policy whose list of entries is empty.
    <Fact>
    Public Sub YouthfulOperatorCanBeSetOnAnEmptyList()
        Dim info As New PolicyInfo With {.YouthfulOperators = New InsCollection(Of YouthfulOperator)}
        ' The empty list accepts the count, and reading it back returns the value that was set.
        info.YouthfulOperator = 3
        Assert.Equal(3, info.YouthfulOperator)
    End Sub

    ' Rule: a building's address, limit and coverage flag travel under their member names.
    <Fact>
    Public Sub LocationBuildingRoundTripsThroughDataContract()
        Dim building As New LocationBuilding With {.BuildingDisplayNum = 2, .Address = "1 Main St", .Limit = 5000, .HasCoverage = True}
        Dim xml As String = building.ToDataContractXML()

        ' "<Address" has no closing bracket, so the element matches even if it carries attributes,
        ' while the check below rules out the backing-field name.
        Assert.Contains("<Address", xml)
        Assert.DoesNotContain("m_Address", xml)
        Dim back As LocationBuilding = InsObject.FromDataContract(Of LocationBuilding)(xml)
        Assert.Equal(2, back.BuildingDisplayNum)
        Assert.Equal("1 Main St", back.Address)
        Assert.Equal(5000, back.Limit)
        Assert.True(back.HasCoverage)
    End Sub

    ' Rule: a line of business keeps its name as text on the wire.
    <Fact>
    Public Sub LineOfBusinessNameRoundTripsAsText()
        Dim lob As New LoadLOBPerCompanyState With {.LobId = 3, .LobName = "Personal Auto"}
        Dim back = InsObject.FromDataContract(Of LoadLOBPerCompanyState)(lob.ToDataContractXML())
        Assert.Equal("Personal Auto", back.LobName)
    End Sub

    ' Rule: one-letter directories are checked as drives, reported, and do not throw.
    <Fact>
    Public Sub SR2226OneLetterDirectoryIsReportedAsAnInvalidDrive()
        ' Both directories are single letters and so are checked as drive letters; the file names
        ' and format are filled in, so the drive faults are what this test is about.
        Dim configuration As New SRAccount.AccountConfiguration With {.ExportDirectory = "Q", .ImportDirectory = "R",
            .ImportFileName = "in.txt", .RejectedFileName = "out.txt", .ImportFormatTypeId = 1}
        Dim validation As New DiamondValidation

        Assert.False(SRRules.Validate(configuration, PolicyAction.Submit, validation))
        ' Each directory gets its own message, told apart by "export directory" and "import
        ' directory", and validation returns False instead of throwing.
        Assert.Contains(Messages(validation), Function(m) m.Contains("Invalid drive letter") AndAlso m.Contains("export directory"))
        Assert.Contains(Messages(validation), Function(m) m.Contains("Invalid drive letter") AndAlso m.Contains("import directory"))
    End Sub

    ' Rule: a group that names itself as parent is a root and is nobody's child.
    <Fact>
    Public Sub SelfParentedAgencyGroupIsARoot()
        Dim groups As New List(Of AgencyGroup) From {Group(13, 13), Group(14, 13)}
        Dim info As AgencyGroupRelationshipInfo = groups(0).GetRelationshipInfo(groups)
        ' A group that is its own parent has no ancestors, so walking up from it stops instead of
        ' looping.
        Assert.Empty(info.Ancestors)
        ' Only 14 is listed among its descendants; the self-parented group does not list itself.
        Assert.Equal({14}, info.Descendants.Select(Function(x) x.AgencyGroupId))
    End Sub

End Class
