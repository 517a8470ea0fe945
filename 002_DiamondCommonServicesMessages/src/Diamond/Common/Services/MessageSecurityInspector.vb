Imports Diamond.Common.Services.Messages
Imports System.ServiceModel.Description
Imports System.ServiceModel.Dispatcher
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports Diamond.Common.Diagnostics
Imports System.Configuration
Imports Diamond.Common.Utility
Imports System.IdentityModel.Tokens
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Proxies
Imports System.ServiceModel.Web
Imports System.Runtime.Serialization.Json
Imports System.Xml
Imports System.Runtime.Serialization
Imports System.Reflection

Namespace Global.Diamond.Common.Services
    ''' <summary>
    ''' Inspects WCF messages on both sides of a call. Outgoing client requests gain a SecurityToken
    ''' header holding the current thread identity's name. Incoming requests are read for
    ''' credentials, either JSON members or a DiamondTrustedSecurityToken element in a SOAP body,
    ''' and these are turned into a DiamondSecurityToken by validating a signed JWT or by asking the
    ''' login service. Because reading a body consumes it, each path hands back a rebuilt or
    ''' buffered copy through the ByRef request. A non-Nothing token is copied into the shared
    ''' ProxyBase.DiamondSecurityToken, and each reply triggers a lock-guarded, one-time warm-up
    ''' that queues config-enabled background preloading.
    ''' </summary>
    Public Class MessageSecurityInspector

        Implements IClientMessageInspector, IDispatchMessageInspector

#Region "Private members"
        ''' <summary>
        ''' Serves twice: as the outgoing header name in BeforeSendRequest and as the JSON member
        ''' name bound to localCreds.SecurityToken, so renaming it changes both the header on the
        ''' wire and the JSON key accepted on input.
        ''' </summary>
        Private Const SecurityTokenName = "SecurityToken"

#End Region

#Region "Interface functions and properties"

#Region "Send And Receive Client"

        ''' <summary>
        ''' The header is created in the empty namespace, and its value is the name of the current
        ''' thread principal's identity at the moment the request is sent.
        ''' </summary>
        Public Function BeforeSendRequest(ByRef request As System.ServiceModel.Channels.Message, channel As System.ServiceModel.IClientChannel) As Object Implements System.ServiceModel.Dispatcher.IClientMessageInspector.BeforeSendRequest
            'Append Security token that contains the Trusted login of the user
            request.Headers.Add(System.ServiceModel.Channels.MessageHeader.CreateHeader(SecurityTokenName, String.Empty, System.Threading.Thread.CurrentPrincipal.Identity.Name))

            ' Nothing becomes the correlation state WCF passes to AfterReceiveReply, which does
            ' not use it.
            Return Nothing
        End Function

        ''' <summary>
        ''' Handles raw bodies. It reads the base64 content of the Binary element and returns it
        ''' decoded as UTF-8 text. It then swaps in a rebuilt message, because the original body can
        ''' be read only once. For example, a body holding the bytes of "abc" returns "abc", and the
        ''' new message carries the same three bytes.
        ''' </summary>
        Private Function ReadRawBody(ByRef message__1 As Message) As String
            'Support for Raw serialization of Archive files
            Dim reader = message__1.GetReaderAtBodyContents()
            reader.ReadStartElement("Binary")
            Dim byteArr As Byte() = reader.ReadContentAsBase64()
            Dim response As String = Encoding.UTF8.GetString(byteArr)

            ' Rebuilds an equivalent Binary element in a binary XML stream and creates the new
            ' message from it. The decoded string is not used for this, so bytes that are not
            ' valid UTF-8 still reach the rebuilt body unchanged.
            Dim ms As New MemoryStream
            Dim writer = XmlDictionaryWriter.CreateBinaryWriter(ms)
            writer.WriteStartElement("Binary")
            writer.WriteBase64(byteArr, 0, byteArr.Length)
            writer.WriteEndElement()
            writer.Flush()
            ' Rewinds to the start so the reader sees the element just written; otherwise it would
            ' begin at the end of the stream and find no body.
            ms.Position = 0
            Dim dictReader As XmlDictionaryReader = XmlDictionaryReader.CreateBinaryReader(ms, XmlDictionaryReaderQuotas.Max)
            Dim newMsg = Message.CreateMessage(dictReader, Integer.MaxValue, message__1.Version)
            ' Copying the properties keeps the WebBodyFormatMessageProperty that
            ' GetMessageContentFormat read, so later stages still see the message as Raw.
            newMsg.Properties.CopyProperties(message__1.Properties)
            message__1 = newMsg
            Return response
        End Function

        ''' <summary>
        ''' Reads the WebBodyFormatMessageProperty that the web binding attaches to the message.
        ''' When the property is absent the result is WebContentFormat.Default, which
        ''' SetDiamondSecurityTokenFromJSON treats the same as Xml.
        ''' </summary>
        Private Function GetMessageContentFormat(message As Message) As WebContentFormat
            Dim messageFormatProperty As WebContentFormat = WebContentFormat.Default
            If message.Properties.ContainsKey(WebBodyFormatMessageProperty.Name) Then
                Dim bodyFormatProperty As WebBodyFormatMessageProperty = DirectCast(message.Properties(WebBodyFormatMessageProperty.Name), WebBodyFormatMessageProperty)
                messageFormatProperty = bodyFormatProperty.Format
            End If

            Return messageFormatProperty
        End Function

        ''' <summary>
        ''' Serializes the whole message in its content format, keeps the text as the return value
        ''' and rebuilds the message from the same bytes. Only the Json format looks for
        ''' credentials; Default and Xml just round-trip the body. AfterReceiveRequest discards the
        ''' returned text.
        ''' </summary>
        Private Function SetDiamondSecurityTokenFromJSON(ByRef message__1 As Message, utils As DevelopUtils) As String
            Dim messageFormat = GetMessageContentFormat(message__1)

            Dim requestMessage As Message = message__1

            Dim stream As New MemoryStream
            Dim writer As XmlDictionaryWriter = Nothing

            Select Case messageFormat
                Case WebContentFormat.[Default], WebContentFormat.Xml
                    writer = XmlDictionaryWriter.CreateTextWriter(stream)
                Case WebContentFormat.Json
                    writer = JsonReaderWriterFactory.CreateJsonWriter(stream)
                Case WebContentFormat.Raw
                    ' Raw returns here, so for raw bodies neither utils nor ProxyBase is touched.
                    Return ReadRawBody(message__1)
            End Select
            ' Writing the message consumes its body, which is why a replacement message is built
            ' from the stream further down.
            requestMessage.WriteMessage(writer)
            writer.Flush()
            ' sret holds the written text in the message's format, and for Json it is the text
            ' that FillFromJSON parses below.
            Dim sret = Encoding.UTF8.GetString(stream.ToArray())


            ' Rewinds so the reader built next starts at the first byte; the same bytes back the
            ' replacement message.
            stream.Position = 0
            'SetJSON for message results
            'write result...
            Dim reader As XmlDictionaryReader
            If (messageFormat = WebContentFormat.Json) Then
                reader = JsonReaderWriterFactory.CreateJsonReader(stream, XmlDictionaryReaderQuotas.Max)

                'capture any creds before replacing...
                Dim creds As New localCreds
                Dim diamToken As DiamondSecurityToken = Nothing
                ' Credentials are chosen by priority. A non-empty SecurityToken member is
                ' validated as a JWT and wins even when LoginName is also present. Otherwise a
                ' non-empty LoginName is sent with Password to the login service. With neither,
                ' the token is set to Nothing.
                creds.FillFromJSON(sret)

                If Not String.IsNullOrEmpty(creds.SecurityToken) Then
                    'check for trusted credential...
                    diamToken = GetDiamondSecurityTokenFromJWT(creds.SecurityToken, utils)
                ElseIf Not String.IsNullOrEmpty(creds.LoginName) Then
                    'check for name and password...
                    Dim request As New LoginService.GetDiamTokenForUsernamePassword.Request
                    Dim response As New LoginService.GetDiamTokenForUsernamePassword.Response
                    request.RequestData.LoginName = creds.LoginName
                    request.RequestData.Password = creds.Password
                    ' The Using block disposes the proxy as soon as the single call returns.
                    Using BO As New Proxies.LoginServiceProxy
                        response = BO.GetDiamTokenForUsernamePassword(request)
                    End Using
                    ' The token is taken without a Nothing check; the check at the end of the
                    ' method decides whether ProxyBase gets it.
                    diamToken = response.ResponseData.DiamondSecurityToken
                Else
                    'none, so just set diamToken to nothing...we're good...
                End If
                ' Set the security token
                utils.DiamondSecurityToken = diamToken

            Else
                ' Default and Xml bodies get a text XML reader over the same bytes, and
                ' utils.DiamondSecurityToken is left as it was on this branch.
                reader = XmlDictionaryReader.CreateTextReader(stream, XmlDictionaryReaderQuotas.Max)

            End If
            ' Integer.MaxValue as the header size limit keeps the rebuilt message from rejecting
            ' large headers, and the copied properties carry over the per-request state such as
            ' the body format.
            Dim newMessage = Message.CreateMessage(reader, Integer.MaxValue, message__1.Version)
            newMessage.Properties.CopyProperties(message__1.Properties)

            ' The caller's request now points at the rebuilt message, and the service operation
            ' reads that message.
            message__1 = newMessage


            ' Only a non-Nothing token overwrites the shared ProxyBase value, so when no
            ' credentials were found or a lookup failed, the value already held there stays.
            If Not utils.DiamondSecurityToken Is Nothing Then
                ProxyBase.DiamondSecurityToken = utils.DiamondSecurityToken
            End If

            Return sret

        End Function

        ''' <summary>
        ''' Turns a signed JWT into a DiamondSecurityToken in stages, stopping at the first failure
        ''' with Nothing and a text in utils.DiamondSecurityTokenErrorMessage. The public key must
        ''' be configured, the token must be non-blank and it must validate. Then either a
        ''' DiamondSecurityToken claim is parsed directly, or the principal's name is resolved
        ''' through the login service.
        ''' </summary>
        Public Function GetDiamondSecurityTokenFromJWT(jwtTrustedToken As String, utils As DevelopUtils) As DiamondSecurityToken
            ' The setting is read as base64 certificate bytes by GetPrincipalFromJWT, whose key
            ' checks the token signature.
            Dim diamondDigitalValidationPublicKey As String = ConfigurationManager.AppSettings.Get("EnvironmentDigitalSignatureValidationPublicKey")

            ' Check to see if the request contains a valid Digital signature.
            If String.IsNullOrWhiteSpace(diamondDigitalValidationPublicKey) Then
                utils.DiamondSecurityTokenErrorMessage = "Could not find the public key for digital signature validation in the site configuration."

                Return Nothing
            End If

            ' retrieve the trusted jwt sent in the request
            If String.IsNullOrWhiteSpace(jwtTrustedToken) Then
                utils.DiamondSecurityTokenErrorMessage = "The trusted security token in the request is either missing or blank."

                Return Nothing
            End If

            ' attempt to get the principal from the trusted sts token            
            Dim claimsPrincipal As System.Security.Claims.ClaimsPrincipal = GetPrincipalFromJWT(jwtTrustedToken, diamondDigitalValidationPublicKey, utils)
            ' GetPrincipalFromJWT has already written the error text, so none is set here.
            If claimsPrincipal Is Nothing Then
                Return Nothing
            End If

            ' Check if the Diamond Security Token exists in the Granted Claims
            Dim diamondSecurityTokenClaim = claimsPrincipal.Claims?.Find(Function(claim) String.Compare(claim.Type, "DiamondSecurityToken") = 0)

            ' A claim typed DiamondSecurityToken, matched case-sensitively, carries the token as
            ' JSON, so it is used directly and the login service is not called.
            If Not diamondSecurityTokenClaim Is Nothing Then
                Dim DiamToken As New DiamondSecurityToken
                DiamToken.FillFromJSON(diamondSecurityTokenClaim.Value)
                Return DiamToken
            End If

            ' We don't have the Security token in the claims so call this service to get DiamondSecurityToken from the login name.
            ' Check to verify that we have a valid security principal by checking validity of the identity.
            If String.IsNullOrEmpty(claimsPrincipal.Identity?.Name) Then
                ' Without an identity name there is nothing to look up, so a validated principal
                ' lacking both the claim and a name is rejected.
                utils.DiamondSecurityTokenErrorMessage = "The security principal in the request did not contain a valid Diamond security token."

                Return Nothing
            End If

            ' OK, let's try to retrieve a DiamondSecurityToken from the new principal
            ' we are here because, "Digital Signature" is valid
            ' Authentication is done successfully
            ' We need to assign user based on implementation of ITransportBO.Legin(...)
            Threading.Thread.CurrentPrincipal = claimsPrincipal

            ' The thread principal was set just before, so by default ClaimsPrincipal.Current in
            ' the domain fallback below reads this same validated principal.
            Dim userName = claimsPrincipal.Identity.Name
            Dim trimmedUserName As String = userName
            Dim userDomain As String

            'Split domain and name then trim
            Dim indexOfSlash = userName.IndexOf("\"c)
            If indexOfSlash > 0 Then
                trimmedUserName = userName.Substring(indexOfSlash + 1).Trim()
                userDomain = userName.Substring(0, indexOfSlash).Trim()
            Else
                userDomain = System.Security.Claims.ClaimsPrincipal.Current?.Claims?.FirstOrDefault(Function(claim) claim.Type = "aud")?.Value
            End If

            ' The proxy is disposed when the Using block exits, including through either Return
            ' inside it.
            Using BO As New Proxies.LoginServiceProxy
                Dim request As New LoginService.GetDiamTokenForDomainUsername.Request
                request.RequestData.LoginName = trimmedUserName
                request.RequestData.LoginDomain = userDomain
                ' This should fill the DiamondSecurityToken in Proxy Base
                Dim response = BO.GetDiamTokenForDomainUsername(request)

                ' The null-conditional chain yields Nothing when the response or its ResponseData
                ' is missing, and that case is reported as an unknown user instead of throwing.
                Dim diamondSecurityToken = response?.ResponseData?.diamondSecurityToken

                If diamondSecurityToken Is Nothing Then
                    utils.DiamondSecurityTokenErrorMessage = "The security principal in the request is not a valid Diamond user."

                    Return Nothing
                End If

                Return diamondSecurityToken
            End Using
        End Function

        ''' <summary>
        ''' Reads the trusted JWT from a SOAP body and resolves it into the token. The message is
        ''' buffered once. One copy replaces the caller's request so the service can still read its
        ''' body, and a second copy is consumed by the scan.
        ''' </summary>
        Private Sub SetDiamondSecurityTokenFromSOAP(ByRef request As Message, utils As DevelopUtils)
            Dim buffer = request.CreateBufferedCopy(Integer.MaxValue)
            request = buffer.CreateMessage()

            ' get reader to request body content
            Dim bodyReader As XmlDictionaryReader = buffer.CreateMessage.GetReaderAtBodyContents()
            Dim serializer As New DataContractSerializer(GetType(String))

            ' Starts empty, so a body without the element reaches GetDiamondSecurityTokenFromJWT
            ' as blank and is reported as a missing token, provided the public key is configured.
            Dim diamondTrustedSecurityToken As String = String.Empty

            ' Retrieve "JWT
            ' Read the trusted token from the SOAP Body
            While bodyReader.Read()
                ' Only the first element whose local name is DiamondTrustedSecurityToken, at any
                ' depth and in any namespace, is used. Its text nodes are joined until the first
                ' end tag, and then the outer loop stops. For example, text read as "ab" then "cd"
                ' yields "abcd".
                If bodyReader.NodeType = Xml.XmlNodeType.Element Then
                    ' DiamondTrustedSecurityToken is the DataContract Name of the string type
                    If bodyReader.LocalName = "DiamondTrustedSecurityToken" Then
                        ' Read until End element
                        While bodyReader.Read() AndAlso bodyReader.NodeType <> Xml.XmlNodeType.EndElement

                            If bodyReader.NodeType = Xml.XmlNodeType.Text Then
                                diamondTrustedSecurityToken += bodyReader.Value
                            End If
                        End While
                        Exit While
                    End If
                End If
            End While

            ' Set the security token
            utils.DiamondSecurityToken = GetDiamondSecurityTokenFromJWT(diamondTrustedSecurityToken, utils)

            ' Tracing the request action for debugging purpose
            DebugUtils.Trace(request.Headers.Action)

            ' As on the JSON path, the shared ProxyBase value is replaced only by a non-Nothing
            ' token.
            If Not utils.DiamondSecurityToken Is Nothing Then
                ProxyBase.DiamondSecurityToken = utils.DiamondSecurityToken
            End If
        End Sub

        ''' <summary>
        ''' Picks the credential path by the encoder's media type. A request whose type is exactly
        ''' "application/json" takes the JSON path only while ProxyBase.DiamondSecurityToken is
        ''' still Nothing. Every other request, including JSON ones once a shared token exists, goes
        ''' through the SOAP scan.
        ''' </summary>
        Public Function AfterReceiveRequest(ByRef request As Message, channel As IClientChannel, instanceContext As InstanceContext) As Object Implements IDispatchMessageInspector.AfterReceiveRequest
            ' utils collects the token and any error text for this request only, starting from an
            ' empty message that the stages overwrite.
            Dim utils As New DevelopUtils With {.DiamondSecurityTokenErrorMessage = String.Empty}

            Try
                If request.Properties.Encoder.MediaType = "application/json" AndAlso ProxyBase.DiamondSecurityToken Is Nothing Then
                    SetDiamondSecurityTokenFromJSON(request, utils)
                Else
                    SetDiamondSecurityTokenFromSOAP(request, utils)
                End If
            Catch ex As Exception
                ' Exceptions from either path are turned into a message instead of escaping, so
                ' the call still goes on to the service.
                utils.DiamondSecurityTokenErrorMessage = String.Format("Could not obtain the Diamond security token from the request: {0}.", ex.Message)
            Finally
            End Try

            ' Returning Nothing hands BeforeSendReply no correlation state.
            Return Nothing
        End Function

        ''' <summary>
        ''' Decodes the base64 key as an X.509 certificate and validates the JWT against it, with
        ''' issuer "Diamond" and the audience taken from the ida:Audience setting; the other checks
        ''' keep the TokenValidationParameters defaults. Bad key text, a failed signature or an
        ''' invalid token makes the decode or ValidateToken throw, and the Catch turns that into an
        ''' error message and Nothing.
        ''' </summary>
        Private Shared Function GetPrincipalFromJWT(token As String, publicKey As String, utils As DevelopUtils) As System.Security.Claims.ClaimsPrincipal
            Try
                Dim publicKeyBuffer = System.Convert.FromBase64String(publicKey)
                Dim tokenHandler As New System.IdentityModel.Tokens.Jwt.JwtSecurityTokenHandler()
                Dim validationToken As Microsoft.IdentityModel.Tokens.SecurityToken = Nothing

                Dim validatedPrincipal = tokenHandler.ValidateToken(token, New Microsoft.IdentityModel.Tokens.TokenValidationParameters() With {.ValidIssuer = "Diamond", .ValidAudience = ConfigurationManager.AppSettings("ida:Audience"), .IssuerSigningKey = New Microsoft.IdentityModel.Tokens.X509SecurityKey(New System.Security.Cryptography.X509Certificates.X509Certificate2(publicKeyBuffer))}, validationToken)
                If validatedPrincipal Is Nothing Then
                    utils.DiamondSecurityTokenErrorMessage = "The trusted security token in the request did not contain a valid security principal."
                End If

                Return validatedPrincipal
            Catch ex As Exception
                utils.DiamondSecurityTokenErrorMessage = String.Format("Could not obtain a security principal from the trusted security token in the request: {0}.", ex.Message)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Shared across instances, so only one thread at a time can check and set the warm-up
        ''' flag.
        ''' </summary>
        Private Shared WarmUpSyncLock As New Object

        ''' <summary>
        ''' Runs on every reply but does real work once. The first caller to find
        ''' cache.WarmUpStarted false sets it and queues the enabled jobs on the thread pool, so the
        ''' reply is not held while they run. Each job is enabled by an app setting whose text
        ''' converts to True.
        ''' </summary>
        Private Sub DoWarmUp()
            Try
                SyncLock WarmUpSyncLock
                    If Not cache.WarmUpStarted Then
                        Dim bench = New Diagnostics.Benchmark()
                        bench.TraceElapsed("Starting DoWarmup")

                        'Only warm up started will now cause each thread of a bursting web service to warmup itself with only one warm up task running at a time (will skip for subsequent threads)

                        cache.WarmUpStarted = True
                        ' The setting text is converted to Boolean implicitly, so "True" or a
                        ' nonzero number enables the job. Text that does not convert throws, and
                        ' the empty Catch swallows it. Jobs checked after that point are not
                        ' queued, even though the flag is already set.
                        If (Not String.IsNullOrEmpty(ConfigurationManager.AppSettings.Get("WarmUpSDMOnInitialize")) AndAlso
                                 ConfigurationManager.AppSettings.Get("WarmUpSDMOnInitialize")) Then
                            ThreadPool.QueueUserWorkItem(Sub(o) WarmUpSDM())
                            bench.TraceElapsed("Added WarmUpSDM to threadpool")
                        End If

                        If (Not String.IsNullOrEmpty(ConfigurationManager.AppSettings.Get("WarmUpRatingOnInitialize")) AndAlso
                                 ConfigurationManager.AppSettings.Get("WarmUpRatingOnInitialize")) Then
                            ThreadPool.QueueUserWorkItem(Sub(o) WarmUpRatingOnInitialize())
                            bench.TraceElapsed("Added WarmUpRatingOnInitialize to threadpool")
                        End If

                        If (Not String.IsNullOrEmpty(ConfigurationManager.AppSettings.Get("PreCompileAllAssemblies")) AndAlso
                                 ConfigurationManager.AppSettings.Get("PreCompileAllAssemblies")) Then
                            'This JITs all the assemblies and methodinfo in the Diamond framework and .dll's on startup
                            'Warmup activity itself isn't affected
                            ThreadPool.QueueUserWorkItem(Sub(o) PreCompileAllAssemblies())
                            bench.TraceElapsed("Added PreCompileAllAssemblies to threadpool")
                        End If
                    End If
                End SyncLock
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' JIT-prepares every method declared on each type in loaded assemblies whose full name
        ''' contains "Diamond.", so later first calls skip compilation. Only assemblies already
        ''' loaded when it runs are covered. A method that cannot be prepared is skipped by the
        ''' inner Catch, while a failure listing an assembly's types ends the whole pass.
        ''' </summary>
        Private Sub PreCompileAllAssemblies()
            Try
                Dim bench As New Diagnostics.Benchmark()
                bench.TraceElapsed("Starting PreCompileAllAssemblies")

                Dim assemblies = AppDomain.CurrentDomain.GetAssemblies()
                For Each assembly In assemblies
                    bench.TraceElapsed("JITing Assembly: " & assembly.FullName)
                    If assembly.FullName.Contains("Diamond.") Then
                        For Each classtype In assembly.GetTypes()
                            bench.TraceElapsed("JITing Type: " & classtype.FullName)
                            ' DeclaredOnly, with instance, static, public and non-public flags,
                            ' visits each method once on the type that declares it, not again on
                            ' derived types; constructors are not included.
                            For Each method As MethodInfo In classtype.GetMethods(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                                Try
                                    bench.TraceElapsed("JITing Method: " & method.Name & " - " & assembly.FullName)
                                    System.Runtime.CompilerServices.RuntimeHelpers.PrepareMethod(method.MethodHandle)
                                    bench.TraceElapsed("Finished JITing Method: " & method.Name)
                                Catch
                                End Try
                            Next
                        Next
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Preloads static data through late-bound objects created by name. System and submit data
        ''' are touched once. Then version data and a custom-print XML transform are loaded for each
        ''' active version whose end date is later than nine months ago. A version that ended ten
        ''' months ago is skipped, while one that ended eight months ago is loaded.
        ''' </summary>
        Private Sub WarmUpSDM()
            Try
                Dim bench As New Diagnostics.Benchmark()
                bench.TraceElapsed("Starting - WarmUpSDM")

                Dim systemDM As Object = Nothing
                Dim submitDM As Object = Nothing
                Dim versionDM As Object = Nothing
                Dim boBase As Object = Nothing

                bench.TraceElapsed("Creating SystemDataManager")
                systemDM = ObjectCreator.CreateClassDynamically("Diamond.Business.StaticDataManager", "SystemDataManager")
                bench.TraceElapsed("Finished Creating SystemDataManager")

                bench.TraceElapsed("Creating SystemDataManager")
                submitDM = ObjectCreator.CreateClassDynamically("Diamond.Business.StaticDataManager", "SubmitDataManager")
                bench.TraceElapsed("Finished Creating SubmitDataManager")

                bench.TraceElapsed("Creating SystemDataManager")
                versionDM = ObjectCreator.CreateClassDynamically("Diamond.Business.StaticDataManager", "VersionDataManager")
                bench.TraceElapsed("Finished Creating VersionDataManager")


                boBase = ObjectCreator.CreateClassDynamically("Diamond.C0036.Business.Company", "BackOffice")

                ' Reading these properties is the warm-up itself, and the values are not used.
                ' Member calls on these Object variables are resolved at run time.
                Dim sd = systemDM.SystemData
                sd = submitDM.SubmitData

                bench.TraceElapsed("Looping through Versions and preloading SD")

                For Each Version As StaticDataManager.Objects.SystemData.Version In systemDM.GetSystemData().Versions
                    If Version.Active And Version.EndDate > Now.AddMonths(-9) Then


                        bench.TraceElapsed("Loading Version SD: " & Version.VersionId)
                        Dim data = versionDM.VersionData(Version.VersionId)
                        bench.TraceElapsed("Finished Version SD: " & Version.VersionId)

                        'warm up customprint data
                        Try
                            Dim xdoc = New Xml.XmlDocument()
                            xdoc.LoadXml("<?xml version='1.0' ?><Diamond></Diamond>")

                            ' A transform failure for one version is traced and the loop moves on.
                            ' Any other failure reaches the outer Catch and ends the preload.
                            boBase.TransformXML(xdoc, Version.VersionId)
                        Catch ex As Exception
                            bench.TraceElapsed("Failed TransformXML:" & ex.Message)
                        End Try
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Asks the configurable book manager for all available versions of two book types in turn,
        ''' reusing one request with only BookType changed. It warms each version whose end date is
        ''' later than nine months ago. A failure on one version is swallowed and the loop
        ''' continues.
        ''' </summary>
        Private Sub WarmUpRatingOnInitialize()
            'This doesn't do much since SD now has a matching version expression
            'The cache has to be matched on the product id and not the version id of the policy system
            Try
                Dim configBookBO = ObjectCreator.CreateClassDynamically("Diamond.Business.ConfigurableBookManager", "Manager")

                Dim request As New ConfigurableBookService.LoadAvailableVersions.Request
                request.RequestData.IncludeAll = True
                request.RequestData.BookType = ConfigurableBook.BookType.RatingBook
                Dim response As ConfigurableBookService.LoadAvailableVersions.Response = configBookBO.LoadAvailableVersions(request)
                For Each item In response.ResponseData.AvailableVersions
                    Try
                        If item.EndDate > Now.AddMonths(-9) Then
                            configBookBO.WarmUpBookHelper(item.VersionId, ConfigurableBook.BookType.RatingBook)
                        End If
                    Catch ex As Exception
                    End Try
                Next

                ' Reuses the same request object, so IncludeAll stays True for the second book
                ' type.
                request.RequestData.BookType = ConfigurableBook.BookType.bob
                response = configBookBO.LoadAvailableVersions(request)
                For Each item In response.ResponseData.AvailableVersions
                    Try
                        If item.EndDate > Now.AddMonths(-9) Then
                            configBookBO.WarmUpBookHelper(item.VersionId, ConfigurableBook.BookType.bob)
                        End If

                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Nothing is done after a client receives a reply, and the correlation state from
        ''' BeforeSendRequest is always Nothing.
        ''' </summary>
        Public Sub AfterReceiveReply(ByRef reply As Message, correlationState As Object) Implements IClientMessageInspector.AfterReceiveReply
        End Sub

        ''' <summary>
        ''' Warm-up is triggered from the reply side, so it first runs once a request has been
        ''' handled; the flag in DoWarmUp keeps later replies from repeating it.
        ''' </summary>
        Public Sub BeforeSendReply(ByRef reply As Message, correlationState As Object) Implements IDispatchMessageInspector.BeforeSendReply
            DoWarmUp()
        End Sub

        ''' <summary>
        ''' Holds the credential members read from a JSON request body. EmitDefaultValue False
        ''' leaves empty members out when serialized. The token member uses the SecurityTokenName
        ''' constant, so its JSON key matches the outgoing header name.
        ''' </summary>
        <DataContract()>
        Private Class localCreds
            Inherits Objects.InsObject

            <DataMember(Name:="Password", EmitDefaultValue:=False)> _
            Private m_Password As String

            <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
            Private m_LoginName As String

            <DataMember(Name:=SecurityTokenName, EmitDefaultValue:=False)> _
            Private m_SecurityToken As String

            Public Property Password() As String
                Get
                    Return m_Password
                End Get
                Set(value As String)
                    m_Password = value
                End Set
            End Property

            Public Property LoginName() As String
                Get
                    Return m_LoginName
                End Get
                Set(value As String)
                    m_LoginName = value
                End Set
            End Property

            Public Property SecurityToken() As String
                Get
                    Return m_SecurityToken
                End Get
                Set(value As String)
                    m_SecurityToken = value
                End Set
            End Property

        End Class

#End Region

#End Region
    End Class

End Namespace
