' Holds the one end-of-period action that can be granted, as a string constant.
Namespace Enums.Authorities
    Public NotInheritable Class EndOfPeriod
        Public Const AccessEndOfPeriod As String = "Access End Of Period"
    End Class
End Namespace
