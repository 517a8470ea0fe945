Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Msg = Diamond.Common.Services.Messages

''' <summary>
''' Service messages and contracts: the wire form of a request and its response, the requests
''' that validate themselves, the helpers inside messages and the contracts as WCF sees them.
''' </summary>
Public Class MessagesTests

    ''' <summary>
    ''' Writes a message to XML with the DataContractSerializer and reads it back.
    ''' </summary>
    Friend Shared Function RoundTrip(Of T)(value As T) As T
        ' The serializer is built for the declared type T, not for the runtime type of value, so
        ' the root element and the known types come from T's contract.
        Dim serializer As New DataContractSerializer(GetType(T))
        ' The whole XML stays in memory, and the Using block still disposes the stream when the
        ' Return inside it runs.
        Using stream As New MemoryStream()
            serializer.WriteObject(stream, value)
            ' WriteObject leaves the position at the end of the written XML, so without rewinding,
            ' ReadObject would find no root element and throw instead of reading the message back.
            stream.Position = 0
            ' DirectCast throws InvalidCastException if the object read back is not a T, so a
            ' contract that deserializes as some other type fails the calling test.
            Return DirectCast(serializer.ReadObject(stream), T)
        End Using
    End Function

    ''' <summary>
    ''' Both halves of one operation travel: the request's whitespace text comes back as "", and the
    ''' warning and the error put into each message's DiamondValidation are still there after the
    ''' trip.
    ''' </summary>
    <Fact>
    Public Sub RequestAndResponseRoundTripWithBlankStringAndValidation()
        Dim request As New Msg.AgencyAdministrationService.SaveCoveragePlan.Request()
        request.RequestData.AgencyID = 7
        ' Three spaces and nothing else, so the "" expected after the trip shows that blank text
        ' is emptied, not kept and not returned as Nothing.
        request.RequestData.Description = "   "
        request.DiamondValidation.AddWarning("check the plan")

        Dim sent = RoundTrip(request)
        Assert.Equal(7, sent.RequestData.AgencyID)
        Assert.Equal("", sent.RequestData.Description)
        Assert.Equal("check the plan", sent.DiamondValidation.ValidationItems.Single().Message)

        Dim response As New Msg.AgencyAdministrationService.SaveCoveragePlan.Response()
        response.ResponseData.OperationSuccessful = True
        response.ProcessTime = 12
        response.DiamondValidation.AddError("plan exists")

        Dim back = RoundTrip(response)
        Assert.True(back.ResponseData.OperationSuccessful)
        Assert.Equal(12L, back.ProcessTime)
        Assert.Equal("plan exists", back.DiamondValidation.ValidationItems.Single().Message)
    End Sub

    ''' <summary>
    ''' StaticDataTable is typed as a collection of the base StaticDataObjectBase, so this passes
    ''' only if the response's serializer knows the Company subtype; Assert.IsType demands the exact
    ''' type, so a base-class instance would fail it.
    ''' </summary>
    <Fact>
    Public Sub SystemDataTable_RowOf003ComesBackAsItsOwnClass()
        Dim response As New Msg.StaticDataManager.GetSystemDataTable.Response()
        response.ResponseData.StaticDataTable = New InsCollection(Of Diamond.Common.StaticDataManager.Objects.StaticDataObjectBase) From {New Diamond.Common.StaticDataManager.Objects.SystemData.Company With {.CompanyId = 3, .Naic = "12345"}}
        Dim company = Assert.IsType(Of Diamond.Common.StaticDataManager.Objects.SystemData.Company)(RoundTrip(response).ResponseData.StaticDataTable.Single())
        Assert.Equal("12345", company.Naic)
    End Sub

    <Fact>
    Public Sub LanguageType_IdTravelsUnderItsOwnName()
        Dim language As New Diamond.Common.StaticDataManager.Objects.SystemData.LanguageType With {.LanguageTypeId = 2}
        ' The raw XML is searched instead of making a round trip, which pins the element's name
        ' and written value; a round trip alone would still pass if both sides renamed the member
        ' the same way.
        Assert.Contains("<LanguageTypeId>2</LanguageTypeId>", InsObjectBase.ToDataContractXML(language))
    End Sub

    <Fact>
    Public Sub LoadDeployment_ChangeSetsGatedByVersion()
        ' Worked gate: at 529 with minor 499, type data changes are not serialized, and at minor
        ' 500 they are; generic data changes stay off at 529 with 500 but turn on at 530 with
        ' minor 12, so a lower minor number passes once the major number is higher.
        Dim data As New Msg.ComposerUpdateService.LoadDeployment.ResponseData With {.MajorVersionForFeatureCheck = 529, .MinorVersionForFeatureCheck = 499}
        Assert.False(data.ShouldSerializeTypeDataChanges())
        data.MinorVersionForFeatureCheck = 500
        Assert.True(data.ShouldSerializeTypeDataChanges())
        Assert.False(data.ShouldSerializeGenericDataChanges())
        data.MajorVersionForFeatureCheck = 530
        data.MinorVersionForFeatureCheck = 12
        Assert.True(data.ShouldSerializeGenericDataChanges())
    End Sub

    <Fact>
    Public Sub PolicyPurgeByPercentRefusesZeroAndAcceptsFifty()
        ' ActionTypeId is set once, before either check, so the only thing that changes between
        ' the two Validate calls is Percent.
        Dim request As New Msg.SupportService.PolicyPurgeByPercent.Request()
        request.RequestData.ActionTypeId = Msg.SupportService.PolicyPurge.ActionType.Evaluate

        request.RequestData.Percent = 0
        ' Percent 0 yields exactly one validation item.
        Assert.False(request.Validate())
        Assert.Equal(1, request.DiamondValidation.ValidationItems.Count)

        request.RequestData.Percent = 50
        ' The same request goes from one item to none after the second call, so Validate does not
        ' add to the items left by the earlier call.
        Assert.True(request.Validate())
        Assert.Equal(0, request.DiamondValidation.ValidationItems.Count)
    End Sub

    <Fact>
    Public Sub PolicyHistoryFilterFiltersASmallHistory()
        Dim history As New InsCollection(Of Policy.History)
        ' Compact row factory; passing 0 as the BaseTransReason stands for a row with no
        ' transaction reason.
        Dim row = Function(status As Enums.PolicyStatusCode, transType As Enums.TransType, reason As Enums.BaseTransReason) New Policy.History With {.PolicyStatusCodeId = status, .TransTypeId = transType, .TransactionReasonId = reason}
        Dim quote = row(Enums.PolicyStatusCode.Quote, Enums.TransType.NewPolicy, 0)
        Dim archived = row(Enums.PolicyStatusCode.Page2PageArchived, Enums.TransType.NewPolicy, 0)
        Dim outOfSequence = row(Enums.PolicyStatusCode.PostRenewActivity, Enums.TransType.Endt, 0)
        ' Quote status on a cancellation, so this row counts both as a quote and as a cancellation
        ' correction.
        Dim correction = row(Enums.PolicyStatusCode.Quote, Enums.TransType.Cancel, Enums.BaseTransReason.CancellationCorrection)
        Dim audit = row(Enums.PolicyStatusCode.Active, Enums.TransType.AuditBilling, 0)
        For Each item In {quote, archived, outOfSequence, correction, audit}
            history.Add(item)
        Next

        Dim response As New Msg.PolicyService.GetPolicyHistory.Response()
        response.ResponseData.Data = New Msg.PolicyService.PolicyHistoryFilter(history)
        ' Counts and filtering are read from the deserialized copy, so the filter must carry its
        ' history rows and counts across the wire, not just the counts.
        Dim filter = RoundTrip(response).ResponseData.Data
        ' Worked counts: two quotes (the plain quote and the correction, which also has Quote
        ' status), one archived quote, one endorsement after renewal activity, one audit billing
        ' and one cancellation correction.
        Assert.Equal({2, 1, 1, 1, 1}, {filter.QuoteCount, filter.ArchivedQuoteCount, filter.OutOfSequenceActivityCount, filter.AuditActivityCount, filter.CancellationCorrectionReinstatementCount})
        ' Quotes and archived quotes hidden; the cancellation correction shows by its own flag.
        Assert.Equal({outOfSequence.TransTypeId, correction.TransTypeId, audit.TransTypeId}, filter(False, False, True, True, True, True).Select(Function(h) h.TransTypeId).ToArray())
    End Sub

    <Fact>
    Public Sub SmallSaveResponseCarriesTheSavedPilots()
        ' InsObjects receives a collection typed by Pilot, and the element has to come back as a
        ' Pilot itself, not as a base type.
        Dim response As New Msg.PolicyService.SmallSave.Response()
        response.ResponseData.InsObjects = New InsCollection(Of Policy.Pilot) From {New Policy.Pilot()}
        Assert.IsType(Of Policy.Pilot)(RoundTrip(response).ResponseData.InsObjects(0))
    End Sub

    <Fact>
    Public Sub SmallLoadResponseCarriesTheLoadedDrivers()
        ' Same check as for the pilots, with a Driver collection in the load response.
        Dim response As New Msg.PolicyService.SmallLoad.Response()
        response.ResponseData.InsObjects = New InsCollection(Of Policy.Driver) From {New Policy.Driver()}
        Assert.IsType(Of Policy.Driver)(RoundTrip(response).ResponseData.InsObjects(0))
    End Sub

    <Fact>
    Public Sub AmountToReinstateResponseCarriesThePercentage()
        Dim response As New Msg.BillingService.AmountToReinstate.Response()
        ' A Decimal literal, so the comparison is exact and not subject to floating-point
        ' rounding.
        response.ResponseData.PercentageRequiredForReinstate = 25D
        Assert.Equal(25D, RoundTrip(response).ResponseData.PercentageRequiredForReinstate)
    End Sub

    <Fact>
    Public Sub DeleteHurricaneBlackoutDatesReadsARequestSentWithoutIds()
        Dim request As New Msg.AdministrationService.DeleteHurricaneBlackoutDates.Request()
        ' The request is sent with no identifier list at all.
        request.RequestData.BlackoutIdentifiers = Nothing
        Dim received = RoundTrip(request).RequestData
        ' A request that arrives without identifiers reads HurricaneBlackoutId as 0 instead of
        ' throwing.
        Assert.Equal(0, received.HurricaneBlackoutId)
        received.HurricaneBlackoutId = 5
        ' Setting HurricaneBlackoutId afterwards makes BlackoutIdentifiers yield that one id, so
        ' the single id and the list read as one value, and the list is not Nothing once an id has
        ' been set.
        Assert.Equal({5}, received.BlackoutIdentifiers.ToArray())
    End Sub

    <Fact>
    Public Sub SubroNotesStreamReaderRequestCarriesTheReadersText()
        Dim request As New Msg.ClaimsService.ProcessSubroNotesStreamReader.Request()
        ' The reader wraps UTF-8 bytes in a MemoryStream; the test needs the text to be readable
        ' from a reader on the receiving side, whatever form it takes on the wire.
        request.RequestData.StreamReader = New StreamReader(New MemoryStream(Text.Encoding.UTF8.GetBytes("call the adjuster")))
        Assert.Equal("call the adjuster", RoundTrip(request).RequestData.StreamReader.ReadToEnd())
    End Sub

    <Fact>
    Public Sub VerifyPolicyResponseWithoutNewClaimNumberSendsNone()
        ' A default response has no claim number, and it comes back as Nothing, unlike the
        ' whitespace strings above, which read back as "".
        Assert.Null(RoundTrip(New Msg.ClaimsService.VerifyPolicy.Response()).ResponseData.NewClaimNumber)
    End Sub

    <Fact>
    Public Sub LoadedThemeAndPhoneResultReachTheCaller()
        Dim theme As New Msg.DiamondComposerService.SystemLoadCustomerTheme.Response()
        theme.ResponseData.CustomerTheme = New Diamond.Common.Composer.Objects.CustomerTheme With {.ThemeName = "Blue"}
        ' The ?. turns a missing theme into a plain assertion failure on Nothing instead of a
        ' NullReferenceException.
        Assert.Equal("Blue", RoundTrip(theme).ResponseData.CustomerTheme?.ThemeName)

        Dim phone As New Msg.SecurityService.InitializePhoneConfiguration.Response()
        phone.ResponseData.Result = True
        Assert.True(RoundTrip(phone).ResponseData.Result)
    End Sub

    <Fact>
    Public Sub EftRoutingNumberListHasItsOwnMessageElements()
        ' ContractDescription.GetContract builds the WCF description from the interface's
        ' attributes without starting any host.
        Dim operations = ContractDescription.GetContract(GetType(IAdministrationService)).Operations
        ' For one operation, this gathers the wrapper element names of its request and response
        ' messages.
        Dim wrappers = Function(name As String) operations.Find(name).Messages.Select(Function(m) m.Body.WrapperName)
        ' The two operations must not share any wrapper element name among their request and
        ' response bodies.
        Assert.Empty(wrappers("LoadEFTRoutingNumberList").Intersect(wrappers("LoadEFTRoutingNumber")))
    End Sub

    <Fact>
    Public Sub UpdateSelectedVehicleInfoHasItsOwnMessageElements()
        Dim operations = ContractDescription.GetContract(GetType(IVinService)).Operations
        Dim wrappers = Function(name As String) operations.Find(name).Messages.Select(Function(m) m.Body.WrapperName)
        ' The same check applied to the two vehicle-information operations of the VIN contract.
        Assert.Empty(wrappers("UpdateSelectedVehicleInfoLookupInformation").Intersect(wrappers("VehicleInfoLookupResultsLoad")))
    End Sub

    <Fact>
    Public Sub ContractsDescribeTheirOperations()
        ' The check covers each interface in the services assembly that carries
        ' ServiceContractAttribute.
        For Each contract In GetType(ISupportService).Assembly.GetTypes().Where(Function(t) t.IsInterface AndAlso t.IsDefined(GetType(ServiceContractAttribute), False))
            Dim description = ContractDescription.GetContract(contract)
            ' No contract may expose an operation named Dispose.
            Assert.DoesNotContain(description.Operations, Function(o) o.Name = "Dispose")
            ' The contract type is only known at run time, so ChannelFactory(Of T) is closed over
            ' it by reflection; the loopback address on port 1 is never contacted, because
            ' building a channel makes no call.
            Dim factory = CType(Activator.CreateInstance(GetType(ChannelFactory(Of )).MakeGenericType(contract), New BasicHttpBinding(), New EndpointAddress("http://127.0.0.1:1/" & contract.Name)), ChannelFactory)
            ' GetMethod with Type.EmptyTypes picks the parameterless CreateChannel out of its
            ' overloads, and a non-Nothing proxy means WCF accepted the contract.
            Assert.NotNull(factory.GetType().GetMethod("CreateChannel", Type.EmptyTypes).Invoke(factory, Nothing))
            ' Abort releases the factory at once without a graceful close.
            factory.Abort()
        Next
        Dim support = ContractDescription.GetContract(GetType(ISupportService))
        ' WCF merges a Begin/End method pair into the operation of the same name, so a BeginMethod
        ' shows that PolicyPurgeByPercent also has an asynchronous pair.
        Assert.Contains(support.Operations, Function(o) o.Name = "PolicyPurgeByPercent" AndAlso o.BeginMethod IsNot Nothing)
    End Sub

End Class
