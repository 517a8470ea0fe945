' Holds the security token and the trusted token in Shared fields, so every instance in the
' process reads and replaces the same pair of values, whatever thread or instance sets them.
' Third-party credentials come from a live request to the configured sign-on URL. That request can
' optionally go through a configured proxy host. The cookies it returns are flattened into one
' string array, and the configured network origin is handed back through the ByRef argument.
Imports Diamond.Common.Services.Messages
Imports System.Collections.Generic

Imports System.Net
Imports Diamond.Common.Services.Interfaces
Imports System.Configuration
Imports Diamond.Common.Utility
Imports Diamond.Common.Diagnostics

Namespace Global.Diamond.Common.Services
#Region "StaticStorageSecurityTokenProvider"

    ''' <summary>
    ''' The Static Stateful Client Security Token Provider, best used for Windows.
    ''' </summary>
    Public Class StaticStorageSecurityTokenProvider
        Implements ISecurityTokenProvider
#Region "Methods"

        ''' <summary>
        ''' Retrieves third party credentials.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetThirdPartyCredentials(ByRef NetworkOrigin As String) As String() Implements ISecurityTokenProvider.GetThirdPartyCredentials
            Dim bypassList As String() = {""}
            Dim strProxyHost As String
            strProxyHost = ConfigurationManager.AppSettings.Get("ProxyHost")
            If Not String.IsNullOrWhiteSpace(strProxyHost) Then
                ' This replaces the process-wide default proxy, so later WebRequest calls
                ' elsewhere in the process also use it. True bypasses local addresses, and the
                ' current Windows credentials are sent to the proxy.
                WebRequest.DefaultWebProxy = New WebProxy(strProxyHost, True, bypassList, CredentialCache.DefaultNetworkCredentials)
            End If

            Dim request As HttpWebRequest = WebRequest.Create(ConfigurationManager.AppSettings.Get("SignOnURL"))
            ' Without a CookieContainer on the request, response.Cookies comes back empty and no
            ' credentials would be collected.
            request.CookieContainer = New CookieContainer()
            Dim response As HttpWebResponse = request.GetResponse()
            Dim cookie As System.Net.Cookie
            Dim CredentialArray As String()
            Dim lst As New List(Of String)
            ' Names and values alternate, so cookies A=1 and B=2 give {"A", "1", "B", "2"}.
            For Each cookie In response.Cookies
                lst.Add(cookie.Name)
                lst.Add(cookie.Value)
                DebugUtils.Trace(String.Format("CookieName:{0}", cookie.Name))
            Next
            response.Close()
            ' With no cookies the bound is -1, which yields an empty array rather than Nothing.
            ReDim CredentialArray(lst.Count - 1)
            lst.CopyTo(CredentialArray)
            ' Nothing when the NetworkOrigin key is absent from the config.
            NetworkOrigin = ConfigurationManager.AppSettings.Get("NetworkOrigin")

            Return CredentialArray

        End Function

#End Region

#Region "Diamond Token"

        ''' <summary>
        ''' Holds the current user's security token in member variable.
        ''' </summary>
        Private Shared m_DiamondSecurityToken As DiamondSecurityToken

        ''' <summary>
        ''' Holds the current user's trusted security token in member variable.
        ''' </summary>
        Private Shared m_DiamondTrustedSecurityToken As String

        Public Property DiamondSecurityToken() As DiamondSecurityToken Implements ISecurityTokenProvider.DiamondSecurityToken
            Get
                Return m_DiamondSecurityToken
            End Get
            Set(value As DiamondSecurityToken)
                m_DiamondSecurityToken = value
            End Set
        End Property

        Public Property DiamondTrustedSecurityToken() As String Implements ISecurityTokenProvider.DiamondTrustedSecurityToken
            Get
                Return m_DiamondTrustedSecurityToken
            End Get
            Set(value As String)
                m_DiamondTrustedSecurityToken = value
            End Set
        End Property

#End Region
    End Class
#End Region


End Namespace
