' Stand-in for Microsoft.Practices.EnterpriseLibrary.ExceptionHandling (Enterprise Library Exception
' Handling Application Block), which no package registry serves for this build. It keeps the one
' member the static data utilities call, ExceptionPolicy.HandleException.

Namespace Global.Microsoft.Practices.EnterpriseLibrary.ExceptionHandling

    Public NotInheritable Class ExceptionPolicy

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Runs the named policy on the exception and returns True when the caller should rethrow.
        ''' No policy carries handlers here, so the exception is written to the trace listeners and
        ''' every policy asks for a rethrow, as a policy without handlers does.
        ''' </summary>
        Public Shared Function HandleException(ByVal exceptionToHandle As Exception, ByVal policyName As String) As Boolean
            If exceptionToHandle Is Nothing Then Throw New ArgumentNullException(NameOf(exceptionToHandle))
            If String.IsNullOrEmpty(policyName) Then Throw New ArgumentException("A policy name is required.", NameOf(policyName))
            System.Diagnostics.Trace.TraceError("Exception policy '" & policyName & "': " & exceptionToHandle.ToString())
            Return True
        End Function

    End Class

End Namespace
