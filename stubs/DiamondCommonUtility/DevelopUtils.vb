' Stands in for DevelopUtils of the outside utility library Diamond.Common.Utility (not in this
' repository, and no registry serves it): the ambient store of the caller's security tokens. The
' proxies set the tokens on a new instance before each call, the business side and 003's data
' objects (created by name: "Diamond.Common.Utility", "DevelopUtils") read them from another new
' instance, and the service-side message inspector leaves its error message here.
Imports System.Runtime.Remoting.Messaging

''' <summary>
''' Every instance reads and writes the same logical call context, so the values follow the call
''' (and the threads it starts) rather than the instance. The security token is typed Object: its
''' class lives in the services assembly, which references this one.
''' </summary>
Public Class DevelopUtils

    Private Const SecurityTokenKey As String = "DevelopUtils.DiamondSecurityToken"
    Private Const TrustedSecurityTokenKey As String = "DevelopUtils.DiamondTrustedSecurityToken"
    Private Const ErrorMessageKey As String = "DevelopUtils.DiamondSecurityTokenErrorMessage"

    Public Property DiamondSecurityToken As Object
        Get
            Return CallContext.LogicalGetData(SecurityTokenKey)
        End Get
        Set(value As Object)
            CallContext.LogicalSetData(SecurityTokenKey, value)
        End Set
    End Property

    Public Property DiamondTrustedSecurityToken As String
        Get
            Return CStr(CallContext.LogicalGetData(TrustedSecurityTokenKey))
        End Get
        Set(value As String)
            CallContext.LogicalSetData(TrustedSecurityTokenKey, value)
        End Set
    End Property

    ''' <summary>Why the last request's token could not be read or checked; empty when it was.</summary>
    Public Property DiamondSecurityTokenErrorMessage As String
        Get
            Return CStr(CallContext.LogicalGetData(ErrorMessageKey))
        End Get
        Set(value As String)
            CallContext.LogicalSetData(ErrorMessageKey, value)
        End Set
    End Property

End Class
