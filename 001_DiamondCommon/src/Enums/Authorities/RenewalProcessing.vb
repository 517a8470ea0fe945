' Holds the one renewal processing action that can be granted, as a string constant.
Namespace Enums.Authorities
    Public NotInheritable Class RenewalProcessing
        Public Const AccessRenewalProgram As String = "Access Renewal Program"
    End Class
End Namespace
