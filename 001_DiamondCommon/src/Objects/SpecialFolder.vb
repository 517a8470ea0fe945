' Resolves and prepares folders used when Roslyn debug source output is switched on in the
' RoslynDebug app setting. RoslynSource parses that setting and passes the chosen base folder to
' Combine, either directly or through CommonApplicationData, asking for a clean folder. Combine
' joins the path, wipes any existing folder through SafeDelete, and recreates it. Any failure in
' Combine gives Nothing instead of an exception, so callers must check the result.
Imports System.IO

Namespace Objects

    Public Class SpecialFolder

        Public Shared ReadOnly Property CommonApplicationData(subfolder As String, Optional clean As Boolean = False) As String
            Get
                ' The subfolder goes under two fixed folders inside the machine-wide application
                ' data path.
                Return SpecialFolder.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), Path.Combine("Ralrolor", "Diamond", subfolder), clean)
            End Get
        End Property

        ''' <summary>
        ''' This is a hack to uniformly set and clean the debug folder
        ''' for roslyn compilation.
        ''' </summary>
        ''' <param name="subfolder"></param>
        ''' <returns></returns>
        Public Shared Function Combine(folder As String, subfolder As String, Optional clean As Boolean = False) As String

            ' Any exception from the path join, delete or creation makes the method return
            ' Nothing.
            Try
                folder = Path.Combine(folder, subfolder)

                If clean Then
                    SafeDelete(folder)
                End If

                ' CreateDirectory does nothing if the folder already exists, as it still may if
                ' SafeDelete could not remove it.
                Directory.CreateDirectory(folder)
            Catch
                folder = Nothing
            End Try

            Return folder

        End Function


        Public Shared Function RoslynSource(subfolder As String) As String

            ' Stays Nothing when the setting is missing or blank, so debug source output is off by
            ' default.
            Dim roslynSourceFolder As String = Nothing

            Dim debug As String = System.Configuration.ConfigurationManager.AppSettings.Get("RoslynDebug")
            If Not String.IsNullOrWhiteSpace(debug) Then
                Dim enabled = String.Empty

                ' Example: "enabled=true; sourcefolder='D:\src'" gives enabled "true" and
                ' roslynSourceFolder "D:\src"; keys are case-insensitive, entries without "=" are
                ' skipped, and a later duplicate key overwrites an earlier one.
                Dim pairs As String() = debug.Split(";"c)
                For i = 0 To pairs.Length - 1
                    Dim pair As String = pairs(i)
                    pair = pair.Trim()
                    Dim index As Integer = pair.IndexOf("="c)
                    If index >= 0 Then
                        Dim key As String = pair.Substring(0, index).Trim().ToLowerInvariant()
                        Dim value As String = pair.Substring(index + 1).Trim()
                        value = value.Trim(""""c, "'"c)
                        If key = "enabled" Then
                            enabled = value
                        ElseIf key = "sourcefolder" Then
                            roslynSourceFolder = value
                        End If

                    End If
                Next

                ' Only "true" in any letter case turns the feature on; any other value returns
                ' Nothing even when a source folder was given.
                If String.Compare(enabled, "True", StringComparison.OrdinalIgnoreCase) = 0 Then
                    'if source folder is empty, default to common app data
                    If String.IsNullOrWhiteSpace(roslynSourceFolder) Then
                        ' Passing True wipes the folder's contents on every call.
                        roslynSourceFolder = SpecialFolder.CommonApplicationData(subfolder, True)
                    Else
                        roslynSourceFolder = SpecialFolder.Combine(roslynSourceFolder, subfolder, True)
                    End If
                Else
                    roslynSourceFolder = Nothing
                End If
            End If

            Return roslynSourceFolder
        End Function

        ''' <summary>
        ''' Attempt to delete folder, clearing the read only flag
        ''' on its files first, then wait for it to disappear
        ''' </summary>
        ''' <param name="folder"></param>
        Private Shared Sub SafeDelete(folder As String)
            ' A missing folder needs no work.
            If Not Directory.Exists(folder) Then
                Return
            End If

            Dim info = New DirectoryInfo(folder)
            'if we can't delete all files make sure they are not read only
            For Each file In info.EnumerateFiles("*.*", SearchOption.AllDirectories)
                Try
                    file.IsReadOnly = False
                Catch
                    'ignore any errors
                End Try
            Next

            Try
                ' If deletion fails the method returns silently, and Combine goes on to use the
                ' folder that is still there.
                info.Delete(True)
            Catch
                Return
            End Try

            ' Polls every 100 ms for up to 5000 ms (about 50 checks) and then returns whether or
            ' not the folder has gone.
            Dim successAfterTime As DateTime = DateTime.Now.AddMilliseconds(5000)

            While (DateTime.Now < successAfterTime) AndAlso Directory.Exists(folder)
                Threading.Thread.Sleep(100)
            End While


        End Sub

    End Class

End Namespace
