' Hands the current web request's cookies out as third-party credentials, and keeps the Diamond
' security tokens with the running request. Cookie names and values are flattened into one array,
' and the network origin is passed back through the ByRef argument. While a web request is active,
' both token properties store their value under a fixed key in the HttpContext's Items. Otherwise
' they use the CallContext, so a getter finds only what a setter stored in that same context.
Imports Diamond.Common.Services.Messages
Imports System.IdentityModel.Tokens.Jwt
Imports System.Runtime.Remoting.Messaging
Imports System.Web
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Diagnostics

Namespace Global.Diamond.Common.Services

   Public Class TLSStorageSecurityTokenProvider
      Implements ISecurityTokenProvider

      Public Function GetThirdPartyCredentials(ByRef NetworkOrigin As String) As String() Implements ISecurityTokenProvider.GetThirdPartyCredentials
         Dim bustedCookies As HttpCookieCollection
         Dim cookies() As String
         Dim cookieList As List(Of String)

         bustedCookies = HttpContext.Current.Request.Cookies
         cookieList = New List(Of String)

         cookies = bustedCookies.AllKeys
         For Each cookie As String In cookies
            Dim cookieItem As HttpCookie

            cookieItem = bustedCookies(cookie)
            ' Name and value go in as a pair, so index 2k holds a name and 2k+1 its value; two
            ' cookies give four entries.
            cookieList.Add(cookieItem.Name)
            cookieList.Add(cookieItem.Value)
            DebugUtils.Trace($"CookieName:{cookieItem.Name}")
         Next

         ' VB takes the upper bound, so one is taken from the count to get exactly one slot per item.
         ReDim cookies(cookieList.Count - 1)
         cookieList.CopyTo(cookies)

         ' The caller's variable is overwritten with this fixed string on every call, whatever it
         ' held before.
         NetworkOrigin = "MIVORIANet"

         Return cookies
      End Function

#Region "Token stored as an object with DiamondSecurityToken Type"

      Public Property DiamondSecurityToken As DiamondSecurityToken Implements ISecurityTokenProvider.DiamondSecurityToken
         Get
            Dim currentContext As HttpContext = HttpContext.Current

            ' Outside a web request HttpContext.Current is Nothing, so the token is read from the
            ' logical call context instead.
            If currentContext Is Nothing Then
               Return CallContext.GetData("SecurityToken")
            Else
               Return currentContext.Items("SecurityToken")
            End If
         End Get

         Set(value As DiamondSecurityToken)
            Dim currentContext As HttpContext = HttpContext.Current

            If currentContext Is Nothing Then
               CallContext.SetData("SecurityToken", value)
            Else
               currentContext.Items("SecurityToken") = value
            End If
         End Set
      End Property

      Public Property DiamondTrustedSecurityToken As String Implements ISecurityTokenProvider.DiamondTrustedSecurityToken
         Get
            Dim currentContext As HttpContext = HttpContext.Current

            If currentContext Is Nothing Then
               ' An unset key yields Nothing, which DirectCast passes through as a Nothing String.
               Return DirectCast(CallContext.GetData("TrustedSecurityToken"), String)
            Else
               Return DirectCast(currentContext.Items("TrustedSecurityToken"), String)
            End If
         End Get

         Set(value As String)
            Dim currentContext As HttpContext = HttpContext.Current

            If currentContext Is Nothing Then
               CallContext.SetData("TrustedSecurityToken", value)
            Else
               currentContext.Items("TrustedSecurityToken") = value
            End If
         End Set
      End Property

#End Region

   End Class

End Namespace
