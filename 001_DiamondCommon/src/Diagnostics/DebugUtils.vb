Namespace Diagnostics

    ''' <summary>
    ''' Trace helpers used across the common parts. Messages go to System.Diagnostics.Trace, so
    ''' the listeners configured for the process (config file or code) decide where they end up.
    ''' Each line carries the time and the managed thread id.
    ''' </summary>
    Public NotInheritable Class DebugUtils

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Writes one informational trace line.
        ''' </summary>
        Public Shared Sub Trace(ByVal message As String)
            System.Diagnostics.Trace.WriteLine(FormatLine(message))
        End Sub

        ''' <summary>
        ''' Writes one trace line prefixed with where it comes from: assembly (or area), class and
        ''' method.
        ''' </summary>
        Public Shared Sub Trace(ByVal assemblyName As String, ByVal className As String, ByVal methodName As String, ByVal message As String)
            Trace(String.Format("{0}.{1}.{2}: {3}", assemblyName, className, methodName, message))
        End Sub

        ''' <summary>
        ''' Writes an error line that is meant to be seen whatever the trace level.
        ''' </summary>
        Public Shared Sub CriticalTrace(ByVal message As String)
            System.Diagnostics.Trace.TraceError(FormatLine(message))
        End Sub

        ''' <summary>
        ''' Traces an exception with its inner exceptions. With critical True the lines are written
        ''' as errors, else as plain trace lines.
        ''' </summary>
        Public Shared Sub TraceException(ByVal ex As Exception, Optional ByVal message As String = "", Optional ByVal critical As Boolean = False)
            Dim text As New System.Text.StringBuilder()
            If Not String.IsNullOrEmpty(message) Then text.AppendLine(message)
            Dim current As Exception = ex
            While current IsNot Nothing
                text.AppendLine(current.GetType().FullName & ": " & current.Message)
                If Not String.IsNullOrEmpty(current.StackTrace) Then text.AppendLine(current.StackTrace)
                current = current.InnerException
            End While
            If critical Then
                CriticalTrace(text.ToString())
            Else
                Trace(text.ToString())
            End If
        End Sub

        Private Shared Function FormatLine(ByVal message As String) As String
            Return String.Format("{0:yyyy-MM-dd HH:mm:ss.fff} [{1}] {2}", DateTime.Now, Threading.Thread.CurrentThread.ManagedThreadId, message)
        End Function

    End Class

End Namespace
