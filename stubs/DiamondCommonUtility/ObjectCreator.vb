' Stands in for ObjectCreator of the outside utility library Diamond.Common.Utility (not in this
' repository, and no registry serves it): creates a class by assembly and class name, as the
' proxies do for the configured security token provider and the message inspector for the
' business assemblies it warms up.
Imports System.Reflection

Public NotInheritable Class ObjectCreator

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Loads the assembly by name and creates "className" from it; a class name without a dot is
    ''' taken inside the assembly's namespace ("Asm", "Cls" gives Asm.Cls). With throwOnError False a
    ''' missing assembly or class gives Nothing instead of an exception.
    ''' </summary>
    Public Shared Function CreateClassDynamically(ByVal assemblyName As String, ByVal className As String, Optional ByVal throwOnError As Boolean = True) As Object
        Try
            Dim asm As Assembly = Assembly.Load(assemblyName)
            Dim type As Type = asm.GetType(className, False, True)
            If type Is Nothing Then type = asm.GetType(assemblyName & "." & className, False, True)
            If type Is Nothing Then
                Throw New TypeLoadException(String.Format("Class '{0}' was not found in assembly '{1}'.", className, assemblyName))
            End If
            Return Activator.CreateInstance(type)
        Catch ex As Exception When Not throwOnError
            Return Nothing
        End Try
    End Function

End Class
