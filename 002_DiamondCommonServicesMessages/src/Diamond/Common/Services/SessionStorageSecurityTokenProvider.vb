Imports Diamond.Common.Services.Messages
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Net
Imports System.Web
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Proxies
Imports System.Configuration
Imports Diamond.Common.Utility
Imports Diamond.Common.Diagnostics

Namespace Global.Diamond.Common.Services
    
#Region "SessionStorageSecurityTokenProvider"


    ''' <summary>
    ''' The Session Security Token provider, best used for Web applications.
    ''' </summary>
    Public Class SessionStorageSecurityTokenProvider
        Implements ISecurityTokenProvider

        ''' <summary>
        ''' Holds the current user's security token in member variable.
        ''' </summary>
        Private Shared m_DiamondSecurityToken As DiamondSecurityToken

#Region "methods"
        ''' <summary>
        ''' Returns request cookies, or request headers when configured, as a flat list in which
        ''' each name is followed by its value.
        ''' </summary>
        Public Function GetThirdPartyCredentials(ByRef NetworkOrigin As String) As String() Implements ISecurityTokenProvider.GetThirdPartyCredentials

            ' retrieve credentials from request cookies. Read from request, not response. 
            Dim CredentialArray As String() = Nothing
            'ThirdPartyCredentialsType in the app config specifies whether you want 
            ' to retrieve third party credentials from Cookies or from Headers.  Headers are
            'used where the third party credentials are passed down in Header instead
            'of Cookie because of a problem with multiple marketing sites running in Azure
            Dim sTokenSource As String = "Cookies"
            ' Any setting other than exactly Cookies, including a different letter case, reads
            ' headers instead.
            If Not String.IsNullOrEmpty(ConfigurationManager.AppSettings.Get("ThirdPartyCredentialsType")) Then sTokenSource = ConfigurationManager.AppSettings.Get("ThirdPartyCredentialsType")
            If (sTokenSource = "Cookies") Then
                ' Requires a current HTTP request.
                Dim Cookies As HttpCookieCollection = HttpContext.Current.Request.Cookies
                Dim CookieList As New List(Of String)()
                Dim CookieName As String
                Dim CookieNames As String() = Cookies.AllKeys()
                For Each CookieName In CookieNames
                    Dim Cookie As HttpCookie = Cookies(CookieName)

                    ' Example: cookies a=1 and b=2 give a, 1, b, 2.
                    CookieList.Add(Cookie.Name)
                    CookieList.Add(Cookie.Value)
                    ' Only names are traced; values are not written to the trace.
                    DebugUtils.Trace(String.Format("CookieName:{0}", Cookie.Name))
                Next
                ReDim CredentialArray(CookieList.Count - 1)
                CookieList.CopyTo(CredentialArray)
            Else
                Dim Headers As NameValueCollection = HttpContext.Current.Request.Headers
                Dim HeaderList As New List(Of String)()
                Dim HeaderName As String
                Dim HeaderNames As String() = Headers.AllKeys()
                For Each HeaderName In HeaderNames
                    ' A header sent more than once comes back as one comma-joined value.
                    Dim HeaderValue As String = Headers.Item(HeaderName)
                    HeaderList.Add(HeaderName)
                    HeaderList.Add(HeaderValue)
                    DebugUtils.Trace(String.Format("TokenName:{0}", HeaderName))
                Next
                ReDim CredentialArray(HeaderList.Count - 1)
                HeaderList.CopyTo(CredentialArray)
            End If
            ' Nothing when NetworkOrigin is not configured.
            NetworkOrigin = ConfigurationManager.AppSettings.Get("NetworkOrigin")
            Return CredentialArray
        End Function
#End Region

#Region "Diamond Token"

        Public Property DiamondSecurityToken() As DiamondSecurityToken Implements ISecurityTokenProvider.DiamondSecurityToken
            Get

                ' To be able to save the Diamond Security Token from the Services
                ' App in a test DLL, so that it can be read from a Fat Client without
                ' the need to call explicitly the DiamondSign, we simple check if
                ' the Fat Client is accessing the token, and if so, we return the
                ' value it the DevUtils Dynamic Proxy
                If Not ProxyUtility.UseWCF Then
                    ' Only in-process mode outside a web request falls back to the token held in
                    ' DevelopUtils. A Nothing there drops through to the check below, which then
                    ' returns Nothing.
                    If System.Web.HttpContext.Current Is Nothing Then
                        Dim devUtils = New DevelopUtils()
                        If ((CType(devUtils.DiamondSecurityToken, DiamondSecurityToken)) IsNot Nothing) Then
                            Return CType(devUtils.DiamondSecurityToken, DiamondSecurityToken)
                        End If
                    End If
                End If

                'If this code executes from within a web service without a session, then there is no http context to access.
                If System.Web.HttpContext.Current Is Nothing Then
                    Return Nothing
                End If

                'Checking the application description, if the application is being run from Composer, the sessionhash is stored as 'diamondSecurityTokenComposer'
                Dim runFromComposer As Boolean = (ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer")

                ' ProductDescription must equal Composer exactly. Composer and Diamond use
                ' different session keys, so neither reads the other's token.
                If runFromComposer Then

                    'For Composer
                    If System.Web.HttpContext.Current Is Nothing Then
                        Return DirectCast(System.Runtime.Remoting.Messaging.CallContext.GetData("SecurityToken"), DiamondSecurityToken)
                    Else
                        ' A request without session state gives Nothing.
                        If System.Web.HttpContext.Current.Session Is Nothing Then Return Nothing
                        Return DirectCast(System.Web.HttpContext.Current.Session("diamondSecurityTokenComposer"), DiamondSecurityToken)
                    End If
                Else

                    'For Diamond
                    If System.Web.HttpContext.Current.Session Is Nothing Then Return Nothing
                    Return DirectCast(System.Web.HttpContext.Current.Session("diamondSecurityToken"), DiamondSecurityToken)
                End If
            End Get
            Set(value As DiamondSecurityToken)

                'Checking the application description, if the application is being run from Composer, the sessionhash is stored as 'diamondSecurityTokenComposer'
                Dim runFromComposer As Boolean = (ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer")

                ' Composer removes its key when given Nothing, while Diamond stores Nothing under
                ' its key. Session.Add overwrites an existing item, so repeated sets replace the
                ' token.
                If runFromComposer Then

                    'For Composer
                    If value Is Nothing Then
                        If System.Web.HttpContext.Current IsNot Nothing AndAlso
                           System.Web.HttpContext.Current.Session("diamondSecurityTokenComposer") IsNot Nothing Then _
                            System.Web.HttpContext.Current.Session.Remove("diamondSecurityTokenComposer")
                    Else
                        ' Needs a current request with session state.
                        System.Web.HttpContext.Current.Session.Add("diamondSecurityTokenComposer", value)
                    End If
                Else

                    'For Diamond
                    System.Web.HttpContext.Current.Session.Add("diamondSecurityToken", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Mirrors DiamondSecurityToken, using the trusted-token keys and reading values back
        ''' through CStr.
        ''' </summary>
        Public Property DiamondTrustedSecurityToken() As String Implements ISecurityTokenProvider.DiamondTrustedSecurityToken
            Get

                ' To be able to save the Diamond Trusted Security Token from the Services
                ' App in a test DLL, so that it can be read from a Fat Client without
                ' the need to call explicitly the DiamondSign, we simple check if
                ' the Fat Client is accessing the token, and if so, we return the
                ' value it the DevUtils Dynamic Proxy
                If Not ProxyUtility.UseWCF Then
                    If System.Web.HttpContext.Current Is Nothing Then
                        Dim devUtils = New DevelopUtils()
                        If devUtils.DiamondTrustedSecurityToken IsNot Nothing Then
                            Return devUtils.DiamondTrustedSecurityToken
                        End If
                    End If
                End If

                'If this code executes from within a web service without a session, then there is no http context to access.
                If System.Web.HttpContext.Current Is Nothing Then
                    Return Nothing
                End If

                'Checking the application description, if the application is being run from Composer, the sessionhash is stored as 'diamondTrustedSecurityTokenComposer'
                Dim runFromComposer As Boolean = (ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer")

                If runFromComposer Then

                    'For Composer
                    If System.Web.HttpContext.Current Is Nothing Then
                        Return CStr(System.Runtime.Remoting.Messaging.CallContext.GetData("TrustedSecurityToken"))
                    Else
                        If System.Web.HttpContext.Current.Session Is Nothing Then Return Nothing
                        Return CStr(System.Web.HttpContext.Current.Session("diamondTrustedSecurityTokenComposer"))
                    End If
                Else

                    'for Diamond
                    If System.Web.HttpContext.Current.Session Is Nothing Then Return Nothing
                    Return CStr(System.Web.HttpContext.Current.Session("diamondTrustedSecurityToken"))
                End If
            End Get
            Set(value As String)

                'Checking the application description, if the application is being run from Composer, the sessionhash is stored as 'diamondTrustedSecurityTokenComposer'
                Dim runFromComposer As Boolean = (ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer")

                ' Same rule as the token setter: Nothing clears only the Composer key.
                If runFromComposer Then

                    'For Composer
                    If value Is Nothing Then
                        If System.Web.HttpContext.Current IsNot Nothing AndAlso
                           System.Web.HttpContext.Current.Session("diamondTrustedSecurityTokenComposer") IsNot Nothing Then _
                            System.Web.HttpContext.Current.Session.Remove("diamondTrustedSecurityTokenComposer")
                    Else
                        System.Web.HttpContext.Current.Session.Add("diamondTrustedSecurityTokenComposer", value)
                    End If
                Else

                    'For Diamond
                    System.Web.HttpContext.Current.Session.Add("diamondTrustedSecurityToken", value)
                End If

            End Set
        End Property

#End Region

    End Class
#End Region
End Namespace
