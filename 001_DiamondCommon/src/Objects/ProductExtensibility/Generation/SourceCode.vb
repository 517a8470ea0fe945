' Holds one generated source file's name and text, together with the ProductExtensionAssembly
' whose CompileLanguageTypeId decides whether the text is handled as C# or Visual Basic.
' SplitImports separates leading Global and Local Imports regions from the body. FormatSource uses
' that split to format only the body, and Concat uses it to append another file's body without
' that file's imports. Content is read-only, so both methods return new objects. The text is read
' back through GetContent or written to a folder or a zip archive, and write errors are gathered
' in a DiamondValidation instead of being thrown.
Imports Diamond.Common.Objects.ProductExtensibility
Imports System.IO
Imports Diamond.Common.Composer.Enums.ProductExtension
Imports System.Text.RegularExpressions

Namespace Objects.ProductExtensibility.Generation
    Public Class SourceCode
        ''' <summary>
        ''' Name of source code file.
        ''' </summary>
        Public FileName As String
        ''' <summary>
        ''' Contents of source code file.
        ''' </summary>
        Private ReadOnly Content As String
        ''' <summary>
        ''' Generally not given directly except for references where there is no compilable assembly.
        ''' </summary>
        Public ReadOnly Property Assembly As ProductExtensionAssembly
        ''' <summary>
        ''' Language for syntax.
        ''' </summary>
        ''' <remarks>This will be set by the ProductExtensionAssembly when the SourceCode 
        ''' object is obtained.</remarks>
        Public ReadOnly Property Language As CompileLanguageType
            Get
                ' With no assembly the file counts as Visual Basic, which also decides which
                ' region markers SplitImports looks for.
                Return If(Assembly?.CompileLanguageTypeId, CompileLanguageType.VBNET)
            End Get
        End Property
        Public ReadOnly Property IsCSharp As Boolean
            Get
                Return Language = CompileLanguageType.CSHARP
            End Get
        End Property

        Public Sub New(ByVal filename As String, ByVal content As String, ByVal assembly As ProductExtensionAssembly)
            Me.FileName = filename
            Me.Content = content
            Me._Assembly = assembly
        End Sub

        Public Function GetFileName() As String
            Return FileName
        End Function

        Public Function GetContent() As String
            Return Content
        End Function

        Public Function FormatSource() As SourceCode
            Dim sp = Me.SplitImports()
            If String.IsNullOrWhiteSpace(sp.Item1) Then
                Return Me ' No Imports regions found.
            Else
                ' Only the body after the import regions goes to the assembly-level formatter; the
                ' region text is kept verbatim and put back in front of the result.
                Return New SourceCode(Me.FileName, sp.Item1 & ProductExtensionAssembly.FormatSource(sp.Item2, Assembly?.AssemblyName, Language), Assembly)
            End If
        End Function

        ''' <summary>
        ''' Splits off one region whose marker is quoted with spaces, for example "#Region " Global
        ''' Imports "" in Visual Basic. Imports is that region up to and including the first end
        ''' marker and the newlines after it, and Other is the rest.
        ''' </summary>
        Private Function SplitImports(ByVal s As String, ByVal regionName As String) As ([Imports] As String, Other As String)
            If s Is Nothing Then Return (String.Empty, String.Empty)
            Dim startToken As String = If(IsCSharp, String.Format("#region "" {0} Imports """, regionName), String.Format("#Region "" {0} Imports """, regionName))
            Dim other As String = s
            ' The marker must start at the very first character. Leading blank lines or comments
            ' mean no split, so Imports is empty and Other is the whole string.
            If s.IndexOf(startToken) = 0 Then
                Dim sregion = If(IsCSharp, "#endregion", "#End Region")
                Dim i = s.IndexOf(sregion)
                ' Without an end marker, Other stays equal to s and the split yields an empty
                ' Imports part.
                If i >= 0 Then other = s.Substring(i + sregion.Length)
                other = other.TrimStart(Environment.NewLine.ToCharArray)
            End If
            ' Imports is the removed prefix. For example, a 60-character s whose region takes up
            ' the first 45 characters, including the trailing newline, leaves Other at 15
            ' characters and Imports at 45.
            Return (s.Substring(0, s.Length - other.Length), other)
        End Function

        Private Function SplitImports() As ([Imports] As String, Other As String)
            Dim x = Me.SplitImports(Content, "Global")
            ' The Local region is only sought right after a Global one, or at the start if there
            ' is none, so a Global region placed after a Local one is not recognised.
            Dim y = Me.SplitImports(x.Other, "Local")
            Return (x.[Imports] & y.[Imports], y.Other)
        End Function

        Public Function Concat(ByVal sc As SourceCode) As SourceCode
            If sc Is Nothing Then
                Return Me
            Else
                ' Mixing languages would put C# and Visual Basic text into one file, so both the
                ' language and the file name (compared ignoring case) must match.
                If sc.Language <> Language Then Throw New ArgumentException(String.Format("Cannot add source in language {0} to existing source in language {1}.  Languages must match.", sc.Language, Language), NameOf(sc))
                If String.Compare(sc.FileName, FileName, StringComparison.OrdinalIgnoreCase) <> 0 Then Throw New ArgumentException(String.Format("Cannot add source from file name {0} to existing file name {1}.  File names must match.", sc.FileName, FileName), NameOf(sc))
                ' This file keeps its own import regions, while sc adds only its body. Trailing
                ' newline characters are trimmed and two NewLines are appended, leaving exactly
                ' one blank line between the parts.
                Return New SourceCode(FileName, String.Format("{0}{1}{2}{3}", Content.TrimEnd(Environment.NewLine.ToCharArray), Environment.NewLine, Environment.NewLine, sc.SplitImports.Other), Assembly)
            End If
        End Function

        Public Function WriteToFileSystem(ByVal filePath As String) As DiamondValidation
            Dim validation As New DiamondValidation
            Try
                ' filePath is the target folder; the file name is combined onto it and any
                ' existing file is overwritten.
                System.IO.File.WriteAllText(System.IO.Path.Combine(filePath, FileName), Content)
            Catch ex As Exception
                validation.AddError(ex.Message)
            End Try
            Return validation
        End Function
        Public Sub WriteEntry(ByVal archive As System.IO.Compression.ZipArchive, ByVal parentPath As String, ByVal validation As DiamondValidation)
            Try
                ' The parent path is joined without a separator, so it must already end with one,
                ' as in "src/" + "A.vb" giving "src/A.vb".
                Dim fullname As String = String.Format("{0}{1}", parentPath, FileName)
                ' An entry with the exact same full name (case-sensitive) is reused instead of
                ' adding a duplicate to the archive.
                Dim entry = archive.Entries.FirstOrDefault(Function(x) x.FullName = fullname)
                If entry Is Nothing Then entry = archive.CreateEntry(fullname, System.IO.Compression.CompressionLevel.Optimal)
                Using f As IO.Stream = entry.Open
                    ' Truncating first keeps a longer earlier version of the entry from leaving
                    ' stale bytes after the new content.
                    f.SetLength(0)
                    Using sw As New StreamWriter(f)
                        sw.Write(Content)
                        sw.Flush()
                    End Using
                End Using
            Catch ex As Exception
                validation.AddError(ex.Message)
            End Try
        End Sub

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' Equality looks only at FileName; content and assembly are ignored.
            Return TypeOf obj Is SourceCode AndAlso DirectCast(obj, SourceCode).FileName = FileName
        End Function

        Public Overrides Function ToString() As String
            Return FileName
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Matches Equals by hashing the file name alone, with 0 for a Nothing name.
            Return If(FileName?.GetHashCode(), 0)
        End Function

    End Class
End Namespace
