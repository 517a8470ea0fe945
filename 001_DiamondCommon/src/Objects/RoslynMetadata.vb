' Collects Roslyn MetadataReference objects in a caller-supplied dictionary keyed by assembly
' name, skipping duplicates and null input. It also has helpers that read the runtime's trusted
' platform assembly list, keep the Microsoft.NETCore.App system assemblies, and turn each one into
' a file-name-keyed reference.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection
Imports Diamond.Common.Objects.ProductExtensibility
Imports Microsoft.CodeAnalysis
Imports System.IO
Namespace Objects
<CLSCompliant(False)>
Public Class RoslynMetadata
    Public Shared Sub AddReference(ByVal metadatas As Dictionary(Of String, MetadataReference), ByVal a As System.Reflection.Assembly)
        If a Is Nothing OrElse metadatas Is Nothing Then Return
        Dim key As String = a.GetFriendlyName()
        If metadatas.ContainsKey(key) Then Return
        ' An assembly with no Location on disk cannot be read from a file, so its metadata is
        ' looked up through ProductExtensionAssembly.Find. If that lookup finds nothing, no entry
        ' is added.
        Dim metadata As AssemblyMetadata = If(String.IsNullOrWhiteSpace(a.Location), ProductExtensionAssembly.Find(key)?.Metadata, AssemblyMetadata.CreateFromFile(a.Location))
        If metadata IsNot Nothing Then
            metadatas.TryAdd(key, metadata.GetReference())
        End If
    End Sub

    Public Shared Sub AddReferences(ByVal metadatas As Dictionary(Of String, MetadataReference), ByVal refs As IEnumerable(Of System.Reflection.Assembly))
        If refs Is Nothing OrElse metadatas Is Nothing Then Return
        For Each a In refs
            AddReference(metadatas, a)
        Next
    End Sub

    Private Shared Function TrustedAssemblyPaths() As String()
        Return CStr(AppContext.GetData("TRUSTED_PLATFORM_ASSEMBLIES")).Split(Path.PathSeparator)
    End Function

    Private Shared Function IsNetCoreApp(p As String) As Boolean
        ' When p is Nothing, the null-conditional IndexOf yields Nothing and the If fallback of -1
        ' makes the test False. A path containing /Microsoft.NETCore.App/ passes.
        Return If(p?.IndexOf($"{Path.DirectorySeparatorChar}Microsoft.NETCore.App{Path.DirectorySeparatorChar}"), -1) >= 0
    End Function

    Private Shared Function TrustedAssemblies() As IEnumerable(Of String)
        Return TrustedAssemblyPaths().Where(Function(p) IsNetCoreApp(p) AndAlso AssemblyResolver.IsSystemAssembly(p))
    End Function

    Private Shared Function TrustedMetadataReferences() As IEnumerable(Of KeyValuePair(Of String, MetadataReference))
        ' The key is the file name without extension, so ".../System.Runtime.dll" gives
        ' "System.Runtime".
        Return TrustedAssemblies().Select(Function(x) New KeyValuePair(Of String, MetadataReference)(Path.GetFileNameWithoutExtension(x), AssemblyMetadata.CreateFromFile(x).GetReference()))
    End Function

    Public Shared Sub AddTrustedReferences(ByVal metadatas As Dictionary(Of String, MetadataReference))
        If metadatas Is Nothing Then
            Return
        End If
    End Sub
End Class
End Namespace
