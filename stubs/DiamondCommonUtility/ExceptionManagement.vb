' Stands in for ExceptionManagement.Utility of the outside utility library Diamond.Common.Utility
' (not in this repository, and no registry serves it): runs a named exception policy and tells
' the caller whether to rethrow.
Imports System.Configuration

Namespace ExceptionManagement

    Public Module Utility

        ''' <summary>
        ''' Traces the exception under the policy's name and returns True when the caller should
        ''' rethrow. The policy's action is read from the appSetting "&lt;policyName&gt;.PostHandlingAction":
        ''' "None" swallows the exception; any other value, or none, asks for a rethrow.
        ''' </summary>
        Public Function HandleException(ByVal ex As Exception, ByVal policyName As String) As Boolean
            If ex Is Nothing Then Throw New ArgumentNullException(NameOf(ex))
            System.Diagnostics.Trace.TraceError("Exception policy '" & policyName & "': " & ex.ToString())
            Dim action As String = ConfigurationManager.AppSettings.Get(policyName & ".PostHandlingAction")
            Return Not String.Equals(action, "None", StringComparison.OrdinalIgnoreCase)
        End Function

    End Module

End Namespace
