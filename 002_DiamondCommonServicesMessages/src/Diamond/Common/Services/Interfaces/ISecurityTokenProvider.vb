' Exposes what a caller supplies for service calls: third-party credentials found by network
' origin, and two security tokens.
Imports Diamond.Common.Services.Messages
Namespace Global.Diamond.Common.Services.Interfaces

    Public Interface ISecurityTokenProvider

        Function GetThirdPartyCredentials(ByRef NetworkOrigin As String) As String()
        Property DiamondSecurityToken() As DiamondSecurityToken
        Property DiamondTrustedSecurityToken() As String

    End Interface

End Namespace
