' Shared helpers that client proxies use for three jobs: reading switches from application
' settings, getting a DiamondSecurityToken for the signed-on user and wrapping it in a signed JWT,
' and checking such a JWT later. CreateDiamondSecurityToken picks a login path from
' DiamondLoginCredentials, which prefers the web session value over the app setting.
' CreateTokenWithX509SigningCredentials loads one shared signing certificate on first use, from
' the local machine store or else from a .pfx embedded in the Diamond.Common.Services assembly.
' GenerateTrustedToken then puts the token into a JSON claim, and VerifyTrustedSecurityToken
' reverses this with a public certificate taken from configuration. The Begin/End helpers classify
' asynchronous-pattern methods by name prefix and signature.
Imports Diamond.Common.Services.Messages
Imports System.Configuration
Imports System.IdentityModel.Tokens
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Objects.CodeTable
Imports Diamond.Common.Utility.ExceptionManagement
Imports Diamond.Common.DiamondSecurityService
Imports System.Web
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects
Imports System.IdentityModel
Imports Ralrolor.RuleEngine
Imports System.Security.Claims
Imports System.Reflection
Imports System.ServiceModel
Imports System.IO
Imports Diamond.Common.Utility
Imports System.Threading
Imports System.Security.Principal

Namespace Global.Diamond.Common.Services.Proxies

    Public Class ProxyUtility

#Region " Constants "

        ''' <summary>
        ''' Policy name handed to the exception-management utility, which decides whether a caught
        ''' exception is rethrown.
        ''' </summary>
        Protected Const DiamondCommonExceptionPolicy As String = "Diamond Common Exception Policy"
        ''' <summary>
        ''' Class name written into trace entries.
        ''' </summary>
        Protected Const ClassName As String = "ProxyUtility"
        ''' <summary>
        ''' Serves three uses: the assembly simple name searched for the embedded certificate, the
        ''' prefix of that resource's name, and the trace category.
        ''' </summary>
        Private Const DiamondCommonServices As String = "Diamond.Common.Services"

#End Region

#Region " Member Variables "

        ''' <summary>
        ''' Shared by every caller in the AppDomain. It is set on first use by GenerateCertificate
        ''' and reused for all tokens until a CryptographicException forces a reload.
        ''' </summary>
        Private Shared digitalSigningCertificate As System.Security.Cryptography.X509Certificates.X509Certificate2

#End Region

#Region " Properties "


        Public Shared ReadOnly Property UseWCF As Boolean
            Get
                ' Only a trimmed value equal to "true" in any case turns this on: " TRUE " gives
                ' True, while "yes", "1", an empty value or a missing key give False.
                Dim appSetting = ConfigurationManager.AppSettings.Get("UseWCF")
                If Not String.IsNullOrEmpty(appSetting) AndAlso appSetting.Trim().ToLower() = "true" Then
                    Return True
                End If
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property AddRequestHashCodeToServiceUrl As Boolean
            Get
                Dim appSetting = ConfigurationManager.AppSettings.Get("AddRequestHashCodeToServiceUrl")

                ' Same rule as UseWCF, but using an ordinal case-insensitive compare after
                ' trimming.
                If Not String.IsNullOrEmpty(appSetting) AndAlso String.Compare(appSetting.Trim, "True", StringComparison.OrdinalIgnoreCase) = 0 Then
                    Return True
                End If
                Return False
            End Get
        End Property

#Region " Shared Methods "

        ''' <summary>
        ''' Login mode that drives CreateDiamondSecurityToken; the values it recognises are
        ''' "WindowsDomain", "UsernamePassword" and "EncryptedCookie".
        ''' </summary>
        Public Shared Property DiamondLoginCredentials As String
            Get
                Dim loginCredentials As String = Nothing

                If HttpContext.Current IsNot Nothing AndAlso HttpContext.Current.Session IsNot Nothing Then
                    loginCredentials = CStr(HttpContext.Current.Session("DiamondLoginCredentials"))
                End If

                ' Falls back to configuration only when the session holds no value; an empty
                ' string stored in the session is returned as is.
                If loginCredentials Is Nothing Then
                    loginCredentials = ConfigurationManager.AppSettings.Get("DiamondLoginCredentials")
                End If

                Return loginCredentials
            End Get
            Set(value As String)

                ' Needs a current HTTP context with session state; Add replaces any earlier value
                ' under the same key.
                HttpContext.Current.Session.Add("DiamondLoginCredentials", value)

            End Set
        End Property

        Public Shared ReadOnly Property SecurityTokenProviderAssemblyName As String
            Get
                Return ConfigurationManager.AppSettings.Get("SecurityTokenProviderAssemblyName")
            End Get
        End Property

        Public Shared ReadOnly Property SecurityTokenProviderClassName As String
            Get
                Return ConfigurationManager.AppSettings.Get("SecurityTokenProviderClassName")
            End Get
        End Property

        Private Shared Function IsAnonymousUser() As Boolean
            ' Without an HTTP context, user or identity, the function ends without a Return and
            ' yields False, so non-web callers count as authenticated.
            If HttpContext.Current IsNot Nothing AndAlso HttpContext.Current.User IsNot Nothing AndAlso HttpContext.Current.User.Identity IsNot Nothing Then
                Return Not HttpContext.Current.User.Identity.IsAuthenticated
            End If
        End Function

        Public Shared Function CreateDiamondSecurityToken(ByVal request As RequestBase) As DiamondSecurityToken
            Dim securityToken As DiamondSecurityToken = Nothing

            Try
                ' Exact, case-sensitive match on the ProductDescription setting.
                Dim forComposer As Boolean = ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer"

                ' Modes are compared case-sensitively, so an unknown spelling matches no branch.
                ' UsernamePassword mode builds no token here, and like any unmatched mode it
                ' returns Nothing.
                If DiamondLoginCredentials = "WindowsDomain" AndAlso Not IsAnonymousUser() Then
                    ' The lookup is skipped when the incoming request is itself the
                    ' domain-username login request.
                    If Not TypeOf request Is Messages.LoginService.GetDiamTokenForDomainUsername.Request Then
                        Dim proxy As New LoginServiceProxy
                        Dim request2 As New LoginService.GetDiamTokenForDomainUsername.Request
                        request2.RequestData.LoginDomain = SignedOnUserDomain()
                        request2.RequestData.LoginName = SignedOnUserLogin()
                        request2.RequestData.ForComposer = forComposer

                        Dim response As LoginService.GetDiamTokenForDomainUsername.Response
                        response = proxy.GetDiamTokenForDomainUsername(request2)
                        securityToken = response.ResponseData.diamondSecurityToken
                    End If
                ElseIf DiamondLoginCredentials = "UsernamePassword" Then

                ElseIf DiamondLoginCredentials = "EncryptedCookie" Then
                    If Not TypeOf request Is Messages.LoginService.GetDiamTokenForThirdPartyToken.Request Then
                        Dim proxy As New LoginServiceProxy
                        Dim request2 As New LoginService.GetDiamTokenForThirdPartyToken.Request
                        request2.RequestData.ForComposer = forComposer
                        ' Third-party credentials come from the shared SecurityTokenProvider on
                        ' ProxyBase, keyed by the new request's NetworkOrigin.
                        request2.RequestData.TokenArray = ProxyBase.SecurityTokenProvider.GetThirdPartyCredentials(request2.RequestData.NetworkOrigin)

                        Dim response As LoginService.GetDiamTokenForThirdPartyToken.Response
                        response = proxy.GetDiamTokenForThirdPartyToken(request2)
                        securityToken = response.ResponseData.diamondSecurityToken
                    End If
                End If
            Catch ex As Exception
                ' If the policy says not to rethrow, the exception is swallowed and Nothing is
                ' returned.
                If Global.Diamond.Common.Utility.ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New System.Exception(ex.Message, ex)
                End If
            End Try

            Return securityToken
        End Function

        Public Shared Function GetLoadedAssemblyByName(assemblyName As String) As System.Reflection.Assembly
            ' Searches only assemblies already loaded, comparing simple names case-sensitively; it
            ' returns Nothing rather than loading the assembly.
            Return (From assembly In AppDomain.CurrentDomain.GetAssemblies() Where assembly.GetName().Name = assemblyName).FirstOrDefault
        End Function

        Public Shared Function GetDiamondCertificate() As Byte()
            Dim assembly = GetLoadedAssemblyByName(DiamondCommonServices)
            ' Starts as an empty array, which is what is returned when the assembly or the
            ' resource is absent.
            Dim certificateFileContents(-1) As Byte

            If assembly IsNot Nothing Then
                Dim certificateFile As System.IO.Stream = assembly.GetManifestResourceStream(DiamondCommonServices & ".DiamondDTST.pfx")
                If certificateFile IsNot Nothing Then
                    ' Sizes the array to the stream length and then reads into it with one Read
                    ' call; a 2,048-byte resource gives indexes 0 to 2047.
                    ReDim certificateFileContents(certificateFile.Length - 1)
                    certificateFile.Read(certificateFileContents, 0, certificateFile.Length)
                End If
            End If

            Return certificateFileContents
        End Function

        Public Shared Function CreateTokenWithX509SigningCredentials(ByVal diamondSecurityToken As DiamondSecurityToken) As String
            Dim trustedToken As String = ""
            Try
                ' The first call loads the certificate; later calls reuse the shared field.
                If digitalSigningCertificate Is Nothing Then
                    GenerateCertificate()
                End If
                trustedToken = GenerateTrustedToken(diamondSecurityToken)
            Catch ex As System.Security.Cryptography.CryptographicException
                GenerateCertificate()
                trustedToken = GenerateTrustedToken(diamondSecurityToken)
            End Try

            Return trustedToken
        End Function

        Private Shared Sub GenerateCertificate()
            Dim certificateStore As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreLocation.LocalMachine)
            certificateStore.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)

            If certificateStore.Certificates.Count > 0 Then
                ' Every certificate in the machine store whose issuer equals the fixed name is
                ' assigned in turn, so the last match wins.
                For Each certificate As System.Security.Cryptography.X509Certificates.X509Certificate2 In certificateStore.Certificates
                    If certificate.Issuer = "CN=tokensigning.example" Then
                        digitalSigningCertificate = certificate
                    End If
                Next
            End If

            ' The field is not cleared before the search. On a reload with no store match, the
            ' certificate loaded earlier is kept, and the embedded .pfx is used only when nothing
            ' has been loaded.
            If digitalSigningCertificate Is Nothing Then
                digitalSigningCertificate = New System.Security.Cryptography.X509Certificates.X509Certificate2(GetDiamondCertificate(), "CERTIFICATE_PASSWORD_PLACEHOLDER")
            End If
        End Sub

        Private Shared Function GenerateTrustedToken(ByVal diamondSecurityToken As DiamondSecurityToken) As String
            Dim now As Date = Date.UtcNow
            Dim tokenHandler As New System.IdentityModel.Tokens.Jwt.JwtSecurityTokenHandler()
            Dim securityTokenDescriptor As New Microsoft.IdentityModel.Tokens.SecurityTokenDescriptor

            Dim wsFedAudience As String
            Dim audienceValue As String = ConfigurationManager.AppSettings("ida:Audience")
            ' A missing key also takes this branch, because in Visual Basic Nothing = String.Empty
            ' is True.
            If audienceValue = String.Empty Then
                wsFedAudience = "https://token-audience.example/service"
            Else
                wsFedAudience = ConfigurationManager.AppSettings("ida:Audience")
            End If

            ' Without a token, the JWT carries only the name claim.
            If diamondSecurityToken IsNot Nothing Then
                With securityTokenDescriptor
                    ' The name claim uses the current claims principal's name, or an empty string
                    ' if it has none. The token is serialized to JSON so
                    ' VerifyTrustedSecurityToken can rebuild it.
                    .Subject = New ClaimsIdentity(New Claim() {
                    New Claim("http://schemas.xmlsoap.org/ws/2005/05/identity/claims/name", If(ClaimsPrincipal.Current.Identity.Name, String.Empty)),
                    New Claim("DiamondSecurityToken", diamondSecurityToken.ToJSON())}
                )
                    .Issuer = "Diamond"
                    .Audience = wsFedAudience
                    ' Validity spans seven days around the moment of issue: a token made at noon
                    ' is valid from noon the previous day until noon six days later.
                    .NotBefore = now.AddHours(-24) : .Expires = now.AddDays(6)
                    .SigningCredentials = New Microsoft.IdentityModel.Tokens.X509SigningCredentials(digitalSigningCertificate)
                End With
            Else
                With securityTokenDescriptor
                    .Subject = New ClaimsIdentity(New Claim() {
                    New Claim("http://schemas.xmlsoap.org/ws/2005/05/identity/claims/name", If(ClaimsPrincipal.Current.Identity.Name, String.Empty))}
                )
                    .Issuer = "Diamond"
                    .Audience = wsFedAudience
                    .NotBefore = now.AddHours(-24) : .Expires = now.AddDays(6)
                    .SigningCredentials = New Microsoft.IdentityModel.Tokens.X509SigningCredentials(digitalSigningCertificate)
                End With
            End If
            ' CreateToken returns a JWT signed with the certificate's key, and WriteToken gives
            ' its compact string form.
            Dim securityToken = CType(tokenHandler.CreateToken(securityTokenDescriptor), System.IdentityModel.Tokens.Jwt.JwtSecurityToken)
            Return tokenHandler.WriteToken(securityToken)
        End Function

        Private Shared Function SignedOnUserLogin() As String
            Dim userLogin = String.Empty

            Try
                ' Prefers the thread principal; the process Windows identity is used only when
                ' that name is empty.
                userLogin = System.Threading.Thread.CurrentPrincipal.Identity.Name

                If String.IsNullOrEmpty(userLogin) Then
                    userLogin = System.Security.Principal.WindowsIdentity.GetCurrent().Name
                    DebugUtils.Trace(DiamondCommonServices, ClassName, "SignedOnUserLogin", "Thread User Blank")
                End If

                DebugUtils.Trace(DiamondCommonServices, ClassName, "SignedOnUserLogin", "SignedonUser = " & userLogin)

                Dim index As Integer
                index = userLogin.IndexOf("\")

                If index > 0 Then
                    userLogin = userLogin.Substring(index + 1).Trim
                End If

            Catch ex As Exception
                ' Any failure, such as a missing principal, yields an empty login.
                userLogin = String.Empty
            End Try

            Return userLogin
        End Function

        Private Shared Function SignedOnUserDomain() As String
            Dim userDomain = String.Empty

            Try
                userDomain = System.Threading.Thread.CurrentPrincipal.Identity.Name

                If String.IsNullOrEmpty(userDomain) Then
                    userDomain = System.Security.Principal.WindowsIdentity.GetCurrent().Name
                End If

                Dim index As Integer
                index = userDomain.IndexOf("\")

                If index > 0 Then
                    userDomain = userDomain.Substring(0, index).Trim
                Else
                    userDomain = ConfigurationManager.AppSettings("ida:Audience")
                End If

            Catch ex As Exception
                ' On any failure, the same configuration value is returned.
                userDomain = ConfigurationManager.AppSettings("ida:Audience")
            End Try

            Return userDomain
        End Function

        Public Shared Function IsBeginAsyncPatternMethod(ByVal methodName As String, ByVal metadata As MethodBase) As Boolean
            ' True only when the name starts with "Begin" and the method carries an
            ' OperationContractAttribute with AsyncPattern set. GetCustomAttributes(True) also
            ' looks at inherited attributes.
            If Not methodName.StartsWith(ProxyUtility.BeginIdentifier) Then Return False

            Dim method As MethodBase = metadata
            Dim attributes = method.GetCustomAttributes(True)
            For Each attribute In attributes
                Dim operationContract = TryCast(attribute, OperationContractAttribute)
                If operationContract IsNot Nothing AndAlso operationContract.AsyncPattern Then
                    Return True
                End If
            Next

            Return False
        End Function

        ''' <summary>
        ''' Checks the runtime argument; a Nothing argument fails the TypeOf test and yields False.
        ''' </summary>
        Public Shared Function IsEndAsyncPatternMethod(ByVal methodName As String, ByVal param0 As Object) As Boolean
            If Not methodName.StartsWith(ProxyUtility.EndIdentifier) Then Return False
            Return TypeOf param0 Is IAsyncResult
        End Function

        ''' <summary>
        ''' Signature-based variant: True when the first parameter's declared type can hold an
        ''' IAsyncResult, and False when there is no first parameter.
        ''' </summary>
        Public Shared Function IsEndAsyncPatternMethod(ByVal methodName As String, ByVal param0Info As ParameterInfo) As Boolean
            If param0Info Is Nothing Then Return False
            If Not methodName.StartsWith(ProxyUtility.EndIdentifier) Then Return False

            Return GetType(IAsyncResult).IsAssignableFrom(param0Info.ParameterType)
        End Function

        ''' <summary>
        ''' Name prefixes of the Begin/End asynchronous pattern, used by the checks above.
        ''' </summary>
        Public Const BeginIdentifier As String = "Begin"
        Public Const EndIdentifier As String = "End"

        Public Shared Function VerifyTrustedSecurityToken(trustedSecurityToken As String) As DiamondSecurityToken
            ' Empty or whitespace input gives Nothing without any validation.
            If (String.IsNullOrWhiteSpace(trustedSecurityToken)) Then
                Return Nothing
            End If

            Dim environmentDigitalSignatureValidationPublicKey = ConfigurationManager.AppSettings.Get("EnvironmentDigitalSignatureValidationPublicKey")
            ' Without the configured key nothing can be validated, so the method traces and
            ' returns Nothing.
            If (String.IsNullOrWhiteSpace(environmentDigitalSignatureValidationPublicKey)) Then
                DebugUtils.Trace("Could not find the public key for digital signature validation in the site configuration.")
                Return Nothing
            End If

            Dim securityTokenHandler = New System.IdentityModel.Tokens.Jwt.JwtSecurityTokenHandler()
            Dim validatedSecurityToken As Microsoft.IdentityModel.Tokens.SecurityToken = Nothing

            Dim validationParameters As New Microsoft.IdentityModel.Tokens.TokenValidationParameters()
            ' The issuer matches the one GenerateTrustedToken writes. The audience is taken from
            ' ida:Audience as is, and the key comes from a base64-encoded certificate in
            ' configuration.
            validationParameters.ValidIssuer = "Diamond"
            validationParameters.ValidAudience = ConfigurationManager.AppSettings("ida:Audience")
            validationParameters.IssuerSigningKey = New Microsoft.IdentityModel.Tokens.X509SecurityKey(New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(environmentDigitalSignatureValidationPublicKey)))


            Dim validatedClaimsPrincipal As ClaimsPrincipal = Nothing
            ' Any validation failure, such as a bad signature, wrong issuer or audience, or a time
            ' outside the validity window, is traced and turns into Nothing rather than an
            ' exception.
            Try
                validatedClaimsPrincipal = securityTokenHandler.ValidateToken(trustedSecurityToken, validationParameters, validatedSecurityToken)

            Catch ex As Exception
                DebugUtils.TraceException(ex, "", True)
            End Try
            If (validatedClaimsPrincipal Is Nothing) Then
                Return Nothing
            End If

            ' Looks for the claim written by GenerateTrustedToken; a valid JWT without it gives
            ' Nothing.
            Dim diamondSecurityTokenClaim As Claim = validatedClaimsPrincipal.Claims?.Find(Function(claim) String.Compare(claim.Type, "DiamondSecurityToken") = 0)
            If (diamondSecurityTokenClaim Is Nothing) Then
                Return Nothing
            End If

            ' Rebuilds the token from the JSON that ToJSON produced when the JWT was made.
            Return InsObject.FromDataContractJSON(Of DiamondSecurityToken)(diamondSecurityTokenClaim.Value)
        End Function
#End Region

#End Region

    End Class

End Namespace
