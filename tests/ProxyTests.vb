Imports System.Configuration
Imports System.Net
Imports System.Reflection
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Principal
Imports System.ServiceModel
Imports System.Web
Imports Diamond.Common.Objects.WCF
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Proxies
Imports Diamond.Common.Services.Proxies.ConfigurableProxy
Imports Diamond.Common.Services.Proxies.NotesServices
Imports Diamond.Common.Services.Proxies.PolicyServices
Imports Diamond.Common.Services.Proxies.Utility
Imports CommonObjects = Diamond.Common.Objects
Imports PolicyObjects = Diamond.Common.Objects.Policy

''' <summary>
''' Starts the stand-in services (stubs/DiamondServices) on a loopback ServiceHost with the security
''' inspector; the proxies sign with the certificate that Diamond.Common.Services embeds.
''' </summary>
Public Class ProxyHostFixture
    Implements IDisposable

    ''' <summary>
    ''' Each service listens at this address plus its name; the configurable proxy test builds its
    ''' endpoint from the same constant.
    ''' </summary>
    Public Const BaseAddress As String = "http://127.0.0.1:48731/"
    ''' <summary>
    ''' Tokens are signed with this certificate's private key, and its public half is what the hosts
    ''' verify against.
    ''' </summary>
    Public ReadOnly Certificate As X509Certificate2
    ''' <summary>
    ''' Every host opened here is kept so that Dispose can close it.
    ''' </summary>
    Private ReadOnly m_Hosts As New List(Of ServiceHost)

    ''' <summary>
    ''' The steps run in order: HTTP context, then settings, then static data, and only then the
    ''' hosts, because the hosts warm up after their first reply and read the settings and data at
    ''' that point.
    ''' </summary>
    Public Sub New()
        ' Mono's System.Web puts in its web configuration system the first time it is used; with no
        ' web application here that one fails, so the process keeps its own.
        ThirdPartyTests.KeepingAppSettings(Sub() ProxyTests.NewHttpContext())
        Certificate = ProxyTests.UseServicesInProcess()
        ' Exporting as Cert keeps only the public part; its base64 goes into the key that token
        ' verification reads, which the trusted-token test changes to make verification fail.
        ProxyTests.SetAppSetting("EnvironmentDigitalSignatureValidationPublicKey", Convert.ToBase64String(Certificate.Export(X509ContentType.Cert)))
        ' The host warms up after its first reply: one policy version and one rating book to load.
        For Each setting In {"WarmUpSDMOnInitialize", "WarmUpRatingOnInitialize", "PreCompileAllAssemblies"}
            ProxyTests.SetAppSetting(setting, "true")
        Next
        ' Version 12 is active and ends a year from today, so it counts as current; the warm-up
        ' test waits for 12 to appear in both the loaded and the transformed lists.
        Global.Diamond.Business.StaticDataManager.SystemDataManager.Data.Versions.Add(New Global.Diamond.Common.StaticDataManager.Objects.SystemData.Version With {.VersionId = 12, .Active = True, .EndDate = Date.Today.AddYears(1)})
        ' Book 1 gets one available version, 30, which the warm-up test looks for under the key
        ' "1:30".
        Global.Diamond.Business.ConfigurableBookManager.Manager.Books(1) = New List(Of ConfigurableBookService.LoadAvailableVersions.AvailableVersionItem) From {
            New ConfigurableBookService.LoadAvailableVersions.AvailableVersionItem With {.VersionId = 30, .EndDate = Date.Today.AddYears(1)}}
        Host(GetType(Global.Diamond.Services.LoginService), GetType(Global.Diamond.Services.ILoginServiceHost), "LoginService")
        Host(GetType(Global.Diamond.Services.ComposerExternalUpdateService), GetType(Global.Diamond.Services.IComposerExternalUpdateServiceHost), "ComposerExternalUpdateService")
    End Sub

    Private Sub Host(serviceType As Type, contract As Type, name As String)
        ' Each service gets one plain BasicHttpBinding endpoint at an empty relative address, so
        ' the service URL is the endpoint URL.
        Dim h As New ServiceHost(serviceType, New Uri(BaseAddress & name))
        h.AddServiceEndpoint(contract, New BasicHttpBinding(), "")
        ' The inspector checks the token on every incoming call; the test that sends a bad token
        ' is refused here.
        h.Description.Behaviors.Add(New SecurityInspectorBehavior())
        h.Open()
        m_Hosts.Add(h)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each h In m_Hosts
            ' The fixture is shared by the whole class, so the hosts stay open until every test
            ' has run.
            h.Close()
        Next
    End Sub
End Class

Public Class ProxyTests
    Implements IClassFixture(Of ProxyHostFixture)

    ''' <summary>
    ''' Setting this key to "None" makes the typed proxies return Nothing instead of rethrowing, as
    ''' the exception test shows.
    ''' </summary>
    Private Const PolicyAction As String = "Diamond Common Exception Policy.PostHandlingAction"
    Private ReadOnly m_Fixture As ProxyHostFixture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this resets the shared static state every test
    ''' can change: in-process calls, no credential mode, no token provider, no tokens and no HTTP
    ''' context.
    ''' </summary>
    Public Sub New(fixture As ProxyHostFixture)
        m_Fixture = fixture
        SetAppSetting("UseWCF", "false")
        SetAppSetting("DiamondLoginCredentials", Nothing)
        ProxyBase.SecurityTokenProvider = Nothing
        ProxyBase.SetDiamondTokens(Nothing, Nothing)
        HttpContext.Current = Nothing
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' Sets an appSetting for the running process: .NET keeps one settings collection, Mono builds a
    ''' new one from the cached section on every read, so the section is changed too.
    ''' </summary>
    Friend Shared Sub SetAppSetting(key As String, value As String)
        Dim settings = ConfigurationManager.AppSettings
        ' A loaded AppSettings collection is read-only; clearing the private IsReadOnly flag of
        ' NameObjectCollectionBase lets Set and Remove work.
        GetType(Specialized.NameObjectCollectionBase).GetProperty("IsReadOnly", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(settings, False)
        ' Nothing removes the key, so later reads return Nothing as if the key had never been
        ' configured.
        If value Is Nothing Then settings.Remove(key) Else settings.Set(key, value)
        ' If the static configSystem field or its Configuration property is absent, the
        ' null-conditional chain yields Nothing and only the collection has been changed.
        Dim system = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic)?.GetValue(Nothing)
        Dim configProperty = system?.GetType().GetProperty("Configuration", BindingFlags.Instance Or BindingFlags.NonPublic)
        If configProperty Is Nothing Then Return
        Dim section = CType(CType(configProperty.GetValue(system), Configuration).GetSection("appSettings"), AppSettingsSection)
        ' The key is removed before it is added, so Add cannot meet an existing entry.
        section.Settings.Remove(key)
        If value IsNot Nothing Then section.Settings.Add(key, value)
    End Sub

    ''' <summary>
    ''' Sends the proxies' calls to the stand-in services in process and returns the certificate they
    ''' sign with: with an empty machine store, the one embedded in Diamond.Common.Services.
    ''' </summary>
    Friend Shared Function UseServicesInProcess() As X509Certificate2
        SetAppSetting("UseWCF", "false")
        ' The certificate bytes come from GetDiamondCertificate and are opened with a password.
        Return New X509Certificate2(ProxyUtility.GetDiamondCertificate(), "CERTIFICATE_PASSWORD_PLACEHOLDER")
    End Function

    ''' <summary>A self-signed RSA certificate for CN=tokensigning.example with its private key.</summary>
    Friend Shared Function MakeCertificate() As X509Certificate2
        ' A fresh folder named by a hyphen-free Guid keeps parallel runs apart.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "proxytests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Try
            ' This makes a self-signed RSA key and certificate, valid for two days, with an
            ' unencrypted key file (-nodes).
            Openssl(dir, "req -x509 -newkey rsa:2048 -nodes -keyout k.pem -out c.pem -days 2 -subj /CN=tokensigning.example")
            ' Key and certificate are packed into PKCS#12 under password p, with the PBE and MAC
            ' algorithms named explicitly instead of left to openssl's defaults.
            Openssl(dir, "pkcs12 -export -inkey k.pem -in c.pem -out c.pfx -passout pass:p -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1")
            ' Exportable lets the key leave the certificate object later. The Finally block
            ' deletes the folder even if openssl or the load fails.
            Return New X509Certificate2(IO.File.ReadAllBytes(IO.Path.Combine(dir, "c.pfx")), "p", X509KeyStorageFlags.Exportable)
        Finally
            IO.Directory.Delete(dir, True)
        End Try
    End Function

    Private Shared Sub Openssl(dir As String, args As String)
        ' Standard error is redirected and read to the end before WaitForExit, so a full pipe
        ' cannot stall openssl. The exit code is not read, so a failed command shows up only when
        ' c.pfx is opened.
        Using p = Process.Start(New ProcessStartInfo("openssl", args) With {.WorkingDirectory = dir, .UseShellExecute = False, .RedirectStandardError = True})
            p.StandardError.ReadToEnd()
            p.WaitForExit()
        End Using
    End Sub

    Private Shared Function NewToken(userId As Integer) As DiamondSecurityToken
        ' The token runs from an hour ago to an hour ahead, so it is current when used. The
        ' trusted-token test reads the fourth argument, 2, back as UserCategoryId.
        Return New DiamondSecurityToken("t" & userId, userId, 1, 2, Date.Now.AddHours(-1), Date.Now.AddHours(1))
    End Function

    Friend Shared Function PasswordLogin(name As String) As LoginService.GetDiamTokenForUsernamePassword.Request
        Dim request As New LoginService.GetDiamTokenForUsernamePassword.Request
        request.RequestData.LoginName = name
        ' Every login uses the same password; the first test blanks it to get the refusal message.
        request.RequestData.Password = "secret"
        Return request
    End Function

    Private Shared Function DomainRequest(domain As String, name As String) As LoginService.GetDiamTokenForDomainUsername.Request
        Dim request As New LoginService.GetDiamTokenForDomainUsername.Request
        request.RequestData.LoginDomain = domain
        request.RequestData.LoginName = name
        Return request
    End Function

    Private Shared Function DomainLogin(domain As String, name As String) As Integer
        ' Returns only the user id, which other tests use as the expected answer for their own
        ' login route.
        Return New LoginServiceProxy().GetDiamTokenForDomainUsername(DomainRequest(domain, name)).ResponseData.diamondSecurityToken.DiamUserId
    End Function

    Friend Shared Function NewHttpContext() As HttpContext
        ' The response writes to a StringWriter, so nothing leaves the process.
        Dim context As New HttpContext(New HttpRequest("", "http://localhost/", ""), New HttpResponse(New IO.StringWriter()))
        ' Without this in-process session (id "s", 10-minute timeout, cookie mode),
        ' context.Session would be Nothing and the session provider tests would have nowhere to
        ' store a token.
        SessionState.SessionStateUtility.AddHttpSessionStateToContext(context, New SessionState.HttpSessionStateContainer("s", New SessionState.SessionStateItemCollection(), New HttpStaticObjectsCollection(), 10, True, HttpCookieMode.UseCookies, SessionState.SessionStateMode.InProc, False))
        Return context
    End Function

    Private Shared Function Deployment(id As Integer) As ComposerUpdateService.LogDeployment.Request
        Dim request As New ComposerUpdateService.LogDeployment.Request
        request.RequestData.DeploymentId = id
        request.RequestData.CustomerId = 3
        request.RequestData.MachineName = "build-1"
        Return request
    End Function

    ''' <summary>An image with one vehicle whose coverages carry the given premiums.</summary>
    Private Shared Function NewImage(policyId As Integer, ParamArray premiums As Decimal()) As PolicyObjects.Image
        ' The LOB is created here because vehicles are reached through LOB.RiskLevel.
        Dim image As New PolicyObjects.Image With {.PolicyId = policyId, .PolicyImageNum = 1, .LOB = New PolicyObjects.LOB()}
        Dim vehicle As New PolicyObjects.Vehicle()
        For Each premium In premiums
            ' Each premium becomes one coverage; NewImage(1, 120D, 30.5D) rated gives 120 + 30.5 =
            ' 150.5.
            vehicle.Coverages.Add(New CommonObjects.Coverage With {.FullTermPremium = premium})
        Next
        image.LOB.RiskLevel.Vehicles.Add(vehicle)
        Return image
    End Function

    ' The channels a generic proxy still holds from Begin calls, and the delegates its in-process
    ' factory still holds.
    Private Shared Function HeldChannels(service As ILoginService) As Collections.IDictionary
        ' Reads the private per-instance m_Channels field; the cast assumes the service is the
        ' Proxy(Of ILoginService) that Create returned.
        Return CType(GetType(Proxy(Of ILoginService)).GetField("m_Channels", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(service), Collections.IDictionary)
    End Function

    Private Shared Function HeldDelegates() As Collections.IDictionary
        ' The factory cache is static and keyed by service name, so "LoginService" finds the
        ' factory every ILoginService proxy in the process shares.
        Dim factories = CType(GetType(Proxy(Of ILoginService)).GetField("m_TransparentProxyFactoryCache", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), Collections.IDictionary)
        Return CType(GetType(TransparentProxyFactory(Of ILoginService)).GetField("m_AsyncDelegateDictionary", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(factories("LoginService")), Collections.IDictionary)
    End Function

    ' A callback that calls End at once, hands on the response or the exception, and then sets ended.
    Private Shared Function EndAtOnce(service As ILoginService, outcome As Action(Of Object), ended As Threading.ManualResetEvent) As AsyncCallback
        Return Sub(ar)
                   ' End runs on the pool thread, so the exception is caught and handed on instead
                   ' of being lost there.
                   Try
                       outcome(service.EndGetDiamTokenForUsernamePassword(ar))
                   Catch ex As Exception
                       outcome(ex)
                   End Try
                   ' The event is set only after outcome has run, so a thread woken by WaitOne
                   ' sees the outcome already recorded.
                   ended.Set()
               End Sub
    End Function

#End Region

#Region " Calls through the proxies "

    <Fact>
    Public Sub TypedProxy_InProcessAndOverWcf_GiveTheSameAnswer()
        Dim inProcess = New LoginServiceProxy().GetDiamTokenForUsernamePassword(PasswordLogin("dave"))
        ' Only proxies created after this point go over WCF; the next test's constructor sets
        ' in-process again.
        SetAppSetting("UseWCF", "true")
        Dim overWcf = New LoginServiceProxy().GetDiamTokenForUsernamePassword(PasswordLogin("Dave"))
        Dim noPassword = PasswordLogin("Dave")
        noPassword.RequestData.Password = ""

        Assert.True(inProcess.ResponseData.DiamondSecurityToken.DiamUserId > 0)
        ' "dave" in process and "Dave" over WCF give the same id, so the name lookup ignores case
        ' and both routes reach the same user.
        Assert.Equal(inProcess.ResponseData.DiamondSecurityToken.DiamUserId, overWcf.ResponseData.DiamondSecurityToken.DiamUserId)
        ' A blank password comes back as one validation item, not an exception.
        Assert.Equal("Invalid login name or password.", New LoginServiceProxy().GetDiamTokenForUsernamePassword(noPassword).DiamondValidation.ValidationItems.Single().Message)
    End Sub

    <Fact>
    Public Sub TypedProxy_UnknownOperation_ReturnsNothing()
        ' The stand-in service does not answer GetDiamTokenForUsersId.
        Assert.Null(New LoginServiceProxy().GetDiamTokenForUsersId(New LoginService.GetDiamTokenForUsersId.Request))
    End Sub

    <Fact>
    Public Sub TypedProxy_Exception_RethrownWrappedOrSwallowedByPolicy()
        ' Assert.Throws(Of Exception) demands exactly System.Exception, so the proxy wraps the
        ' NullReferenceException from the Nothing request rather than letting it through.
        Dim ex = Assert.Throws(Of Exception)(Function() New LoginServiceProxy().GetDiamTokenForUsernamePassword(Nothing))
        Assert.IsType(Of NullReferenceException)(ex.InnerException)

        ' The Finally block removes the key again, so later tests get the rethrowing default.
        SetAppSetting(PolicyAction, "None")
        Try
            Assert.Null(New LoginServiceProxy().GetDiamTokenForUsernamePassword(Nothing))
        Finally
            SetAppSetting(PolicyAction, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub ChannelFactory_ClosedOne_IsReplaced()
        Dim proxy As New LoginServiceProxy()
        Dim first = proxy.channelFactory(Of ILoginService)("LoginService")
        ' Abort leaves the cached factory Closed; the next request for the same name must not hand
        ' back that dead factory.
        first.Abort()
        Dim second = proxy.channelFactory(Of ILoginService)("LoginService")

        Assert.NotSame(first, second)
        Assert.Equal(CommunicationState.Created, second.State)
    End Sub

    <Fact>
    Public Sub GenericProxy_CallAndBeginEndPair_InProcess()
        Dim service = Proxy(Of ILoginService).Create()
        Dim direct = service.GetDiamTokenForUsernamePassword(PasswordLogin("hank"))
        ' Begin is called with no callback and no state; End then waits for and returns the
        ' response.
        Dim ar = service.BeginGetDiamTokenForUsernamePassword(PasswordLogin("hank"), Nothing, Nothing)
        Dim ended = service.EndGetDiamTokenForUsernamePassword(ar)

        Assert.True(direct.ResponseData.DiamondSecurityToken.DiamUserId > 0)
        Assert.Equal(direct.ResponseData.DiamondSecurityToken.DiamUserId, ended.ResponseData.DiamondSecurityToken.DiamUserId)

        ' The external update service, under the names the typed proxy and the factory give it.
        Assert.True(New ComposerExternalUpdateServiceProxy().LogDeployment(Deployment(10)).ResponseData.Success)
        ' Deployment id 0 is refused with a validation message rather than a failure.
        Assert.Equal("A deployment id is required.", New ComposerExternalUpdateServiceProxy().LogDeployment(Deployment(0)).DiamondValidation.ValidationItems.Single().Message)
        Assert.True(Proxy(Of IComposerExternalUpdateService).Create().LogDeployment(Deployment(11)).ResponseData.Success)
    End Sub

    <Fact>
    Public Sub ProxyWrapper_InProcessAndOverWcf_ReachesTheService()
        Dim expected = DomainLogin("CORP", "erin")
        ' The same wrapped call runs once in process and once over WCF.
        For Each useWcf In {"false", "true"}
            SetAppSetting("UseWCF", useWcf)
            Using wrapper As New ProxyWrapper(Of ILoginService)()
                ' "corp" and "ERIN" in different case from the expected login still reach the same
                ' user, in both modes.
                Assert.Equal(expected, wrapper.Service.GetDiamTokenForDomainUsername(DomainRequest("corp", "ERIN")).ResponseData.diamondSecurityToken.DiamUserId)
            End Using
        Next
        SetAppSetting("UseWCF", "false")
        Using wrapper As New ProxyWrapper(Of IPolicyService)()
            ' In process, the wrapper's Service is the service class itself, not a proxy.
            Assert.IsType(Of Global.Diamond.Services.PolicyService)(wrapper.Service)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurableProxy_CallsTheEndpointTheCallerBuilt()
        ' The configurable proxy sends the token held in ProxyBase.DiamondSecurityToken, here for
        ' user 5.
        ProxyBase.DiamondSecurityToken = NewToken(5)
        ' The caller supplies the address and binding itself; only the send timeout is set on the
        ' binding.
        Dim endpoint As New WCFClientEndpoint With {.Address = ProxyHostFixture.BaseAddress & "ComposerExternalUpdateService", .Binding = New WCFBinding With {.SendTimeout = TimeSpan.FromSeconds(30)}}

        Dim response = New ConfigurableComposerExternalUpdateServiceProxy(endpoint).LogDeployment(Deployment(7))

        ' The second argument shows the validation text if the call fails.
        Assert.True(response.ResponseData.Success, response.DiamondValidation.ToString())
    End Sub

    <Fact>
    Public Sub GenericProxy_BeginEnd_LeavesNoEntryBehind()
        Dim service = Proxy(Of ILoginService).Create()
        ' Begin and End are paired at once; afterwards neither the per-instance channel map nor
        ' the shared delegate map may keep an entry, or every Begin call would leave one behind.
        service.EndGetDiamTokenForUsernamePassword(service.BeginGetDiamTokenForUsernamePassword(PasswordLogin("hank"), Nothing, Nothing))
        Assert.Empty(HeldChannels(service))
        Assert.Empty(HeldDelegates())
    End Sub

    <Fact>
    Public Sub GenericProxy_CallbackEndsBeforeBeginReturns_GetsTheResponse()
        ' The call runs on a pool thread; a trace listener holds the calling thread inside Begin, at
        ' the factory's closing trace line, until the callback has called End.
        Dim service = Proxy(Of ILoginService).Create()
        Dim ended As New Threading.ManualResetEvent(False)
        Dim outcome As Object = Nothing
        Dim listener As New HoldingListener With {.Held = Threading.Thread.CurrentThread, .Release = ended}
        Dim globalLock = Trace.UseGlobalLock
        ' With the global lock on, Trace would hold it while the listener blocks the calling
        ' thread, and the callback's own trace writes could never get through. The Finally block
        ' restores the lock setting and removes the listener even if Begin throws.
        Trace.UseGlobalLock = False
        Trace.Listeners.Add(listener)
        Try
            service.BeginGetDiamTokenForUsernamePassword(PasswordLogin("hank"), EndAtOnce(service, Sub(o) outcome = o, ended), Nothing)
        Finally
            Trace.Listeners.Remove(listener)
            Trace.UseGlobalLock = globalLock
        End Try

        ' The 10-second limit turns a hang into a failed assertion.
        Assert.True(ended.WaitOne(10000))
        Assert.True(Assert.IsType(Of LoginService.GetDiamTokenForUsernamePassword.Response)(outcome).ResponseData.DiamondSecurityToken.DiamUserId > 0)
        ' The channel entry is gone even though End ran before Begin had returned.
        Assert.Empty(HeldChannels(service))
    End Sub

    <Fact>
    Public Sub GenericProxy_CallbacksThatEndAtOnce_AllGetTheResponse()
        ' In process the call runs on a pool thread and often ends before the factory behind the
        ' proxy has returned from Begin; each callback calls End straight away.
        Dim service = Proxy(Of ILoginService).Create()
        Dim outcomes As New Concurrent.ConcurrentQueue(Of Object)
        ' 200 rounds make the race between End and Begin's return likely. Each round waits for its
        ' callback, so calls never overlap.
        For i = 1 To 200
            Dim ended As New Threading.ManualResetEvent(False)
            service.BeginGetDiamTokenForUsernamePassword(PasswordLogin("hank"), EndAtOnce(service, AddressOf outcomes.Enqueue, ended), Nothing)
            Assert.True(ended.WaitOne(10000))
        Next

        ' No outcome may be an exception from End.
        Assert.All(outcomes, Sub(outcome) Assert.IsType(Of LoginService.GetDiamTokenForUsernamePassword.Response)(outcome))
        Assert.Empty(HeldDelegates())
    End Sub

    ''' <summary>Holds one thread at the proxy factory's closing trace line until released.</summary>
    Private Class HoldingListener
        Inherits TraceListener
        Public Held As Threading.Thread
        Public Release As Threading.ManualResetEvent

        Public Overrides ReadOnly Property IsThreadSafe As Boolean
            Get
                ' Reporting thread safety keeps Trace from locking the listener, which with the
                ' global lock off is what lets a blocked WriteLine leave other threads free.
                Return True
            End Get
        End Property

        Public Overrides Sub Write(message As String)
        End Sub

        Public Overrides Sub WriteLine(message As String)
            ' Only the held thread waits, and only on the line containing "Invoke Finally"; every
            ' other thread and line passes straight through. The wait is capped at 10 seconds.
            If Threading.Thread.CurrentThread Is Held AndAlso message.Contains("Invoke Finally") Then Release.WaitOne(10000)
        End Sub
    End Class

#End Region

#Region " Convenience overloads "

    <Fact>
    Public Sub PolicyProxy_RateHandsBackTheRatedImage_IssueNeedsAPremium()
        Dim proxy As New PolicyServiceProxy()
        Dim image = NewImage(1, 120D, 30.5D)
        ' Rate fills in the premium on the image that was passed.
        Assert.True(proxy.Rate(image, False))
        Assert.Equal(150.5D, image.FullTermPremium)

        ' Both calls send the same image with premium 80; only the first Boolean differs, and it
        ' alone decides the outcome here.
        Assert.False(proxy.Issue(NewImage(2, 80D), False, False))
        Assert.True(proxy.Issue(NewImage(2, 80D), True, False))
    End Sub

    <Fact>
    Public Sub PolicyProxy_TypedSaveThenLoad_ThroughSmallSaveAndSmallLoad()
        Dim proxy As New PolicyServiceProxy()
        Dim validation As New CommonObjects.DiamondValidation()
        Dim vehicles As New CommonObjects.InsCollection(Of PolicyObjects.Vehicle) From {New PolicyObjects.Vehicle With {.CostNew = 20000D}}
        ' Saving stamps the image's PolicyId, 3, onto each vehicle in the collection.
        Assert.True(proxy.SaveVehicle(vehicles, NewImage(3), validation))
        Assert.Equal(3, vehicles.Single().PolicyId)

        Assert.Equal(20000D, proxy.LoadVehicle(NewImage(3), validation).Single().CostNew)
        ' A policy with nothing saved gives an empty collection, not Nothing.
        Assert.Empty(proxy.LoadVehicle(NewImage(4), validation))
    End Sub

    <Fact>
    Public Sub UtilityProxy_SystemDateSetFromText_AnEmptyOneRefused()
        Dim proxy As New UtilityServiceProxy()
        Dim validation As New CommonObjects.DiamondValidation()
        ' The date is passed as text in year-month-day form and parsed by the service.
        proxy.SetSystemDate("2031-03-04", validation)
        Assert.Equal(New Date(2031, 3, 4), proxy.GetSystemDate())

        proxy.SetSystemDate(Nothing, validation)
        Assert.Equal("A system date is required.", validation.ValidationItems.Single().Message)
        ' The refused call leaves the earlier date in place.
        Assert.Equal(New Date(2031, 3, 4), proxy.GetSystemDate())
    End Sub

    <Fact>
    Public Sub NotesProxy_SavedNoteIsLoaded_AMissingOneRefused()
        Dim proxy As New NotesServiceProxy()
        Dim validation As New CommonObjects.DiamondValidation()
        Dim note As New CommonObjects.Notes.NoteKeyStruct()
        ' A default NoteKeyStruct is enough for the save to succeed.
        Assert.True(proxy.SaveNote(note, validation))

        Dim found As Integer
        ' found is passed ByRef and receives the count of notes returned.
        Dim notes = proxy.LoadNotes(found, New CommonObjects.Notes.LoadNoteStruct())
        ' Contains compares the struct by value, so the saved note is found even though the loaded
        ' one is a different copy.
        Assert.Contains(note, notes)
        Assert.Equal(notes.Count, found)

        Assert.False(proxy.SaveNote(Nothing, validation))
        ' Single works because the successful save added no validation item.
        Assert.Equal("A note is required.", validation.ValidationItems.Single().Message)
    End Sub

#End Region

#Region " Security tokens "

    <Fact>
    Public Sub CreateDiamondSecurityToken_ByLoginCredentialsMode()
        Dim expected = DomainLogin("CORP", "frank")
        Dim previous = Threading.Thread.CurrentPrincipal
        ' The identity is written as DOMAIN\name; in WindowsDomain mode the token is built from
        ' the current thread's principal.
        Threading.Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("CORP\frank"), New String() {})
        Try
            SetAppSetting("DiamondLoginCredentials", "WindowsDomain")
            Assert.Equal(expected, ProxyUtility.CreateDiamondSecurityToken(New LoginService.GetDiamTokenForUsersId.Request).DiamUserId)

            SetAppSetting("DiamondLoginCredentials", "UsernamePassword")
            ' In UsernamePassword mode, with no name or password available, no token is made.
            Assert.Null(ProxyUtility.CreateDiamondSecurityToken(New LoginService.GetDiamTokenForUsersId.Request))
        Finally
            ' The principal is put back so later tests on this thread keep theirs.
            Threading.Thread.CurrentPrincipal = previous
        End Try
    End Sub

    <Fact>
    Public Sub TrustedToken_SignedAndVerified_OnlyWithItsKeyAndAudience()
        ' The token is signed with the private key of the fixture certificate and checked against
        ' the public key stored in configuration.
        Dim jwt = ProxyUtility.CreateTokenWithX509SigningCredentials(NewToken(42))
        Dim back = ProxyUtility.VerifyTrustedSecurityToken(jwt)
        Assert.Equal(42, back.DiamUserId)
        ' The user id and category survive the round trip through the signed token.
        Assert.Equal(2, back.UserCategoryId)

        SetAppSetting("ida:Audience", "urn:someone-else")
        Try
            ' A token made for another audience gives Nothing, not an exception. The Finally block
            ' restores the audience the other tests use.
            Assert.Null(ProxyUtility.VerifyTrustedSecurityToken(jwt))
        Finally
            SetAppSetting("ida:Audience", "urn:diamond-proxy-tests")
        End Try

        Dim publicKey = ConfigurationManager.AppSettings("EnvironmentDigitalSignatureValidationPublicKey")
        ' The public key of a fresh, unrelated certificate replaces the validation key, so the
        ' signature no longer verifies.
        SetAppSetting("EnvironmentDigitalSignatureValidationPublicKey", Convert.ToBase64String(MakeCertificate().Export(X509ContentType.Cert)))
        Try
            Assert.Null(ProxyUtility.VerifyTrustedSecurityToken(jwt))
        Finally
            SetAppSetting("EnvironmentDigitalSignatureValidationPublicKey", publicKey)
        End Try
    End Sub

    <Fact>
    Public Sub TlsProvider_HttpItemsElseCallContext()
        Dim provider As New TLSStorageSecurityTokenProvider()
        Dim withoutRequest = NewToken(1), withRequest = NewToken(2)
        ' With no HTTP context the token goes to the provider's other store, where the getter
        ' finds it again once the context is cleared.
        provider.DiamondSecurityToken = withoutRequest

        Dim context = NewHttpContext()
        HttpContext.Current = context
        provider.DiamondSecurityToken = withRequest
        ' With a context present, the token lands in Items("SecurityToken") and leaves the first
        ' token untouched.
        Assert.Same(withRequest, context.Items("SecurityToken"))

        HttpContext.Current = Nothing
        Assert.Same(withoutRequest, provider.DiamondSecurityToken)
    End Sub

    <Fact>
    Public Sub SessionProvider_SessionKeys_ComposerKeysForComposer()
        Dim provider As New SessionStorageSecurityTokenProvider()
        Dim context = NewHttpContext()
        HttpContext.Current = context
        Try
            provider.DiamondSecurityToken = NewToken(3)
            ' The session key is "diamondSecurityToken" by default.
            Assert.Equal(3, CType(context.Session("diamondSecurityToken"), DiamondSecurityToken).DiamUserId)

            ' Setting ProductDescription to Composer switches both setter and getter to the
            ' "diamondSecurityTokenComposer" key.
            SetAppSetting("ProductDescription", "Composer")
            provider.DiamondSecurityToken = NewToken(4)
            Assert.Equal(4, CType(context.Session("diamondSecurityTokenComposer"), DiamondSecurityToken).DiamUserId)
            Assert.Equal(4, provider.DiamondSecurityToken.DiamUserId)
        Finally
            ' Both settings are undone so later tests see the default session key and no context.
            SetAppSetting("ProductDescription", Nothing)
            HttpContext.Current = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub StaticProvider_ChosenBySettings_SignsOnThroughSignOnUrl()
        Dim expected = DomainLogin("TESTNET", "gina")
        Using listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:48732/signon/")
            listener.Start()
            ' The listener answers a single request, setting the LoginName cookie the sign-on step
            ' reads.
            listener.BeginGetContext(Sub(ar)
                                         Dim ctx = listener.EndGetContext(ar)
                                         ctx.Response.AppendHeader("Set-Cookie", "LoginName=gina; Path=/")
                                         ctx.Response.Close()
                                     End Sub, Nothing)
            SetAppSetting("SignOnURL", "http://127.0.0.1:48732/signon/")
            SetAppSetting("ProxyHost", "")
            SetAppSetting("NetworkOrigin", "TESTNET")
            ' The provider type is named by assembly and class so that ProxyBase can create it
            ' from settings.
            SetAppSetting("SecurityTokenProviderAssemblyName", "Diamond.Common.Services")
            SetAppSetting("SecurityTokenProviderClassName", "Diamond.Common.Services.StaticStorageSecurityTokenProvider")
            ' EncryptedCookie mode plus NetworkOrigin TESTNET means the cookie's login name gina
            ' resolves to the same user as a TESTNET\gina domain login.
            SetAppSetting("DiamondLoginCredentials", "EncryptedCookie")
            ' Clearing the provider makes the next read build a new one from the settings above.
            ProxyBase.SecurityTokenProvider = Nothing
            Try
                Assert.IsType(Of StaticStorageSecurityTokenProvider)(ProxyBase.SecurityTokenProvider)
                Dim token = ProxyUtility.CreateDiamondSecurityToken(New LoginService.GetDiamTokenForUsersId.Request)
                Assert.Equal(expected, token.DiamUserId)

                ProxyBase.SecurityTokenProvider.DiamondSecurityToken = token
                ' A separate instance sees the same token, so the static provider's storage is
                ' shared by every instance.
                Assert.Same(token, New StaticStorageSecurityTokenProvider().DiamondSecurityToken)
            Finally
                ' The token is cleared before the provider, so no later test inherits it.
                ProxyBase.SecurityTokenProvider.DiamondSecurityToken = Nothing
                ProxyBase.SecurityTokenProvider = Nothing
                SetAppSetting("SecurityTokenProviderClassName", Nothing)
                SetAppSetting("SecurityTokenProviderAssemblyName", Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Providers_GiveCookiesAsNameValuePairs_NoSessionNoToken()
        Dim context = NewHttpContext()
        context.Request.Cookies.Add(New HttpCookie("LoginName", "gina"))
        HttpContext.Current = context
        ' Each cookie comes back flattened as its name followed by its value.
        Assert.Equal({"LoginName", "gina"}, New TLSStorageSecurityTokenProvider().GetThirdPartyCredentials(Nothing))
        Assert.Equal({"LoginName", "gina"}, New SessionStorageSecurityTokenProvider().GetThirdPartyCredentials(Nothing))
        ' This context has no session attached; the session provider then gives Nothing rather
        ' than failing.
        HttpContext.Current = New HttpContext(New HttpRequest("", "http://localhost/", ""), New HttpResponse(New IO.StringWriter()))
        Assert.Null(New SessionStorageSecurityTokenProvider().DiamondSecurityToken)
        HttpContext.Current = Nothing

        Using listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:48732/signon/")
            listener.Start()
            listener.BeginGetContext(Sub(ar)
                                         Dim ctx = listener.EndGetContext(ar)
                                         ctx.Response.AppendHeader("Set-Cookie", "LoginName=gina; Path=/")
                                         ctx.Response.Close()
                                     End Sub, Nothing)
            SetAppSetting("SignOnURL", "http://127.0.0.1:48732/signon/")
            SetAppSetting("ProxyHost", Nothing)
            ' With the proxy host setting removed, the static provider calls the sign-on URL
            ' directly and returns its cookie as a name and value.
            Assert.Equal({"LoginName", "gina"}, New StaticStorageSecurityTokenProvider().GetThirdPartyCredentials(Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub Inspector_JsonRequestWithoutCredentials_LeavesNoToken()
        ' The message has a JSON body, no envelope version and no headers, so the inspector finds
        ' no credentials anywhere.
        Dim request = Channels.Message.CreateMessage(Channels.MessageVersion.None, "", Runtime.Serialization.Json.JsonReaderWriterFactory.CreateJsonReader(Text.Encoding.UTF8.GetBytes("{""PolicyId"":1}"), Xml.XmlDictionaryReaderQuotas.Max))
        ' The body-format property type is loaded by its assembly-qualified name and built through
        ' reflection, with its Format set to Json.
        Dim format = Type.GetType("System.ServiceModel.Channels.WebBodyFormatMessageProperty, System.ServiceModel.Web, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35")
        request.Properties.Add(format.Name, Activator.CreateInstance(format, [Enum].Parse(format.GetProperty("Format").PropertyType, "Json")))
        request.Properties.Encoder = New JsonEncoder()

        ' The inspector takes the request alone; the channel and instance context are passed as
        ' Nothing.
        Call New MessageSecurityInspector().AfterReceiveRequest(request, Nothing, Nothing)

        Assert.Null(New Global.Diamond.Common.Utility.DevelopUtils().DiamondSecurityToken)
        ' Neither the DevelopUtils token nor the ProxyBase token may be set by a request without
        ' credentials.
        Assert.Null(ProxyBase.DiamondSecurityToken)
    End Sub

    ''' <summary>The encoder of a JSON endpoint as the inspector sees it: only its media type is read.</summary>
    Private Class JsonEncoder
        Inherits Channels.MessageEncoder
        Public Overrides ReadOnly Property ContentType As String = "application/json"
        ''' <summary>
        ''' The inspector reads the media type to tell this is a JSON endpoint.
        ''' </summary>
        Public Overrides ReadOnly Property MediaType As String = "application/json"
        Public Overrides ReadOnly Property MessageVersion As Channels.MessageVersion = Channels.MessageVersion.None
        Public Overrides Function ReadMessage(buffer As ArraySegment(Of Byte), bufferManager As Channels.BufferManager, contentType As String) As Channels.Message
            ' None of the read or write members is expected to be called, so each one throws.
            Throw New NotSupportedException()
        End Function
        Public Overrides Function ReadMessage(stream As IO.Stream, maxSizeOfHeaders As Integer, contentType As String) As Channels.Message
            Throw New NotSupportedException()
        End Function
        Public Overrides Function WriteMessage(message As Channels.Message, maxMessageSize As Integer, bufferManager As Channels.BufferManager, messageOffset As Integer) As ArraySegment(Of Byte)
            Throw New NotSupportedException()
        End Function
        Public Overrides Sub WriteMessage(message As Channels.Message, stream As IO.Stream)
            Throw New NotSupportedException()
        End Sub
    End Class

    <Fact>
    Public Sub Host_AcceptsASignedToken_RefusesABadOne()
        SetAppSetting("UseWCF", "true")
        ProxyBase.DiamondSecurityToken = NewToken(8)
        Assert.True(New ComposerExternalUpdateServiceProxy().LogDeployment(Deployment(8)).ResponseData.Success)

        ' The signed-token string cannot be verified, so the host's inspector refuses the call.
        ProxyBase.SetDiamondTokens(NewToken(8), "not-a-signed-token")
        Dim refused = New ComposerExternalUpdateServiceProxy().LogDeployment(Deployment(9))
        ' The refusal comes back as a failed response with one validation item, not as an
        ' exception.
        Assert.False(refused.ResponseData.Success)
        Assert.StartsWith("Could not obtain a security principal from the trusted security token", refused.DiamondValidation.ValidationItems.Single().Message)
    End Sub

    <Fact>
    Public Sub WarmUp_AfterTheHostsFirstReply_LoadsVersionsAndBooks()
        SetAppSetting("UseWCF", "true")
        ' The first reply over WCF is what starts the host's warm-up.
        Call New LoginServiceProxy().GetDiamTokenForUsernamePassword(PasswordLogin("ivy"))

        ' Warm-up is done when version 12 is loaded and transformed and book 1 has warmed version
        ' 30.
        Dim warmedUp = Function() Global.Diamond.Business.StaticDataManager.VersionDataManager.Loaded.Contains(12) AndAlso
                                  Global.Diamond.C0036.Business.Company.BackOffice.Transformed.Contains(12) AndAlso
                                  Global.Diamond.Business.ConfigurableBookManager.Manager.WarmedUp.Contains("1:30")
        Dim deadline = Date.Now.AddSeconds(30)
        ' Checks every 50 ms, for up to 30 seconds.
        While Not warmedUp() AndAlso Date.Now < deadline
            Threading.Thread.Sleep(50)
        End While
        Assert.True(warmedUp())
    End Sub

#End Region

End Class
