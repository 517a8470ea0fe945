' Describes a compilable product extension that is stored as a table row and serialized as a data
' contract, and turns its generated source into a loaded in-memory assembly. The instance Compile
' writes project, solution and source files, compiles dependencies first, parses Visual Basic or
' C# with Roslyn, emits the DLL and PDB, loads them and records the result in a process-wide
' cache. The shared Load, Find and Refresh methods read that cache, and compile through the first
' available IProductExtension when an entry is missing or expired. ExpireAll only flags entries,
' so recompilation happens on the next lookup. Export zips generated projects, and the
' serialization hooks switch blank strings to Nothing and back.
Imports System.Collections.Concurrent
Imports System.Collections.Immutable
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Text
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Enums.ProductExtension
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects

Imports Diamond.Common.Objects.ProductExtensibility.Generation
Imports Microsoft.CodeAnalysis
Imports Microsoft.CodeAnalysis.Emit
Imports Microsoft.CodeAnalysis.VisualBasic

Namespace Objects.ProductExtensibility
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ProductExtensionAssembly", "", {"productextensionassembly_id"})>
    <KnownType(GetType(ProductExtensionAssembly))>
    Partial Public Class ProductExtensionAssembly
        Inherits InsObject

#Region "Declarations"

        <DataMember(Name:="CreationDirectory", EmitDefaultValue:=False)>
        Private ReadOnly CreationDirectory As String

        ''' <summary>
        ''' Fields with a DataField attribute pair with the named column of the table given in
        ''' DataTable. With EmitDefaultValue False, zero, False and Nothing values are left out of
        ''' the serialized form.
        ''' </summary>
        <DataMember(Name:="ProductExtensionAssemblyId", EmitDefaultValue:=False)>
        <DataField("productextensionassembly_id")>
        Protected m_ProductExtensionAssemblyId As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        <DataField("dscr")>
        Protected m_Description As String = String.Empty

        <DataMember(Name:="AssemblyName", EmitDefaultValue:=False)>
        <DataField("name")>
        Protected m_AssemblyName As String = String.Empty

        <DataMember(Name:="DeploymentVersion", EmitDefaultValue:=False)>
        <DataField("deployment_version")>
        Protected m_DeploymentVersion As Integer

        <DataMember(Name:="DeploymentName", EmitDefaultValue:=False)>
        <DataField("deployment_name")>
        Protected m_DeploymentName As String = String.Empty

        ''' <summary>
        ''' Compile compares this key with the cached entry's key to decide whether an expired entry
        ''' can be reused. OutputName appends it as a 14-digit "_v" suffix.
        ''' </summary>
        <DataMember(Name:="DeploymentKey", EmitDefaultValue:=False)>
        <DataField("deployment_key", True)>
        Protected m_DeploymentKey As Long

        <DataMember(Name:="IsBaseOverride", EmitDefaultValue:=False)>
        <DataField("is_base_override")>
        Protected m_IsBaseOverride As Boolean

        <DataMember(Name:="CompileLanguageTypeId", EmitDefaultValue:=False)>
        <DataField("compilelanguagetype_id")>
        Protected m_CompileLanguageTypeId As CompileLanguageType

        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
        <DataField("statuscode_id")>
        Protected m_StatusCodeId As Integer

        <DataMember(Name:="AssemblyTypeId", EmitDefaultValue:=False)>
        <DataField("assemblytype_id")>
        Protected m_AssemblyTypeId As Integer

        <DataMember(Name:="VersionDescription", EmitDefaultValue:=False)>
        <DataField("version_dscr")>
        Protected m_VersionDescription As String

        ''' <summary>
        ''' Has no column; it is only serialized. The private Paths property creates it on first
        ''' read.
        ''' </summary>
        <DataMember(Name:="Paths", EmitDefaultValue:=False)>
        Protected m_Paths As List(Of String)

        ''' <summary>
        ''' The collections from here down have no DataField, so they travel only through
        ''' serialization; their property getters create them on first read.
        ''' </summary>
        <DataMember(Name:="Classes", EmitDefaultValue:=False)>
        Protected m_Classes As InsCollection(Of ProductExtensionClass)

        <DataMember(Name:="Containers", EmitDefaultValue:=False)>
        Protected m_Containers As InsCollection(Of ProductExtensionContainer)

        <DataMember(Name:="References", EmitDefaultValue:=False)>
        Protected m_References As InsCollection(Of ProductExtensionReference)

        <DataMember(Name:="ImportStatements", EmitDefaultValue:=False)>
        Protected m_ImportStatements As InsCollection(Of ProductExtensionImport)

        ''' <summary>
        ''' Compile compiles these before this assembly so AddReferences can find them loaded.
        ''' Export packages them alongside this assembly.
        ''' </summary>
        <DataMember(Name:="Dependencies", EmitDefaultValue:=False)>
        Protected m_Dependencies As InsCollection(Of ProductExtensionAssembly)

        ''' <summary>
        ''' Shared by every instance and thread in the AppDomain, with case-insensitive keys. Load,
        ''' Find and Get look up names with any "_v&lt;number&gt;" suffix removed, while Compile
        ''' stores under AssemblyName as it stands.
        ''' </summary>
        Private Shared ReadOnly ProductExtensions As ConcurrentDictionary(Of String,
                                                                            CompiledAssembly) =
                New ConcurrentDictionary(Of String, CompiledAssembly)(StringComparer.OrdinalIgnoreCase)

#End Region

#Region "Methods"

        ''' <summary>
        ''' Compiles the product extension returning an instance of CompiledAssembly
        ''' </summary>
        ''' <returns>A fresh instance of CompiledAssembly</returns>
        Public Function Compile() As CompiledAssembly
            ' Get strips a deployment-key suffix before the lookup, so a cached entry for the base
            ' name is found.
            Dim result As CompiledAssembly = [Get](AssemblyName)
            Dim isExpired As Boolean = result IsNot Nothing AndAlso result.IsExpired

            ' A cached entry that is not expired returns at once, without checking dependencies or
            ' recompiling.
            If result IsNot Nothing AndAlso Not isExpired Then
                DebugUtils.Trace($"{AssemblyName} already loaded in the current AppDomain.")
                Return result
            End If

            DebugUtils.Trace($"Compiling dependencies for {AssemblyName}...")
            ' Each dependency whose name prefixes no loaded assembly's friendly name is compiled
            ' recursively first. Its own Compile call consults the cache before doing any work.
            For Each d As ProductExtensionAssembly In If(Dependencies, Enumerable.Empty(Of ProductExtensionAssembly))
                If TryLoadAssembly(d.AssemblyName) Is Nothing Then _
                    d.Compile()
            Next

            DebugUtils.Trace($"Compiling {AssemblyName}...")
            ' An entry expired by ExpireAll is reused when the deployment key has not changed. For
            ' example, cached key 42 and current key 42 clears the flag; current key 43 falls
            ' through to a full compile.
            If isExpired AndAlso result.DeploymentKey = DeploymentKey Then
                DebugUtils.Trace($"{AssemblyName} deployment key unchanged, skipping recompile...")
                result.IsExpired = False
                Return result
            End If

            ' Collects the extension's own references first, then the shared trusted set, under
            ' case-insensitive keys.
            Dim referenceMetadatas As New Dictionary(Of String, MetadataReference)(StringComparer.OrdinalIgnoreCase)
            AddReferences(referenceMetadatas)
            RoslynMetadata.AddTrustedReferences(referenceMetadatas)
            ' Source output goes to a per-extension folder named PE/<AssemblyName> under the
            ' Roslyn source folder.
            Dim sourcePath As String = SpecialFolder.RoslynSource($"PE{Path.DirectorySeparatorChar}{AssemblyName}")

            ' UTF-8 without a byte order mark is used both for the files on disk and for the
            ' parsed text, so both carry the same encoding.
            Dim utf8 As New UTF8Encoding(False)
            Dim isCSharp As Boolean = (CompileLanguageTypeId = CompileLanguageType.CSHARP)
            Dim generator As New ExtensionProjectGenerator() With {
                    .Assembly = Me
                }

            ' Project and solution files are written beside the sources so the folder can be
            ' opened as a project.
            generator.WriteProject(sourcePath)
            generator.WriteSolution(sourcePath)

            ' Stays Nothing for C#; Visual Basic parses at the latest language version, and the
            ' compilation options below reuse the same value.
            Dim cps As VisualBasicParseOptions = If(isCSharp, Nothing, New VisualBasicParseOptions(LanguageVersion.Latest))
            Dim cpsyntax As New List(Of SyntaxTree)
            For Each sc As SourceCode In ExtensionProjectGenerator.GetSourceCode(Me)
                Dim sourceFile As String = String.Empty
                Dim content As String = sc.GetContent()
                ' Any exception while writing a source file is ignored. Parsing still uses the
                ' in-memory content, and the syntax tree keeps the file path.
                If sourcePath IsNot Nothing Then
                    sourceFile = Path.Combine(sourcePath, sc.FileName)
                    Try
                        File.WriteAllText(sourceFile, content, utf8)
                    Catch
                    End Try
                End If

                ' Passing sourceFile as the tree's path makes diagnostics and PDB entries name
                ' that file on disk.
                cpsyntax.Add(If(isCSharp, Microsoft.CodeAnalysis.CSharp.CSharpSyntaxTree.ParseText(content,
                                                                                                   New Microsoft.CodeAnalysis.CSharp.CSharpParseOptions(Microsoft.CodeAnalysis.CSharp.LanguageVersion.Latest),
                                                                                                   sourceFile,
                                                                                                   utf8),
                                VisualBasicSyntaxTree.ParseText(content, cps, sourceFile, utf8)))
            Next

            Dim cp As Compilation
            If isCSharp Then
                ' C# builds an AnyCpu DLL named OutputName with the remaining options at their
                ' defaults.
                cp = Microsoft.CodeAnalysis.CSharp.CSharpCompilation.Create(OutputName, cpsyntax, referenceMetadatas.Values,
                                                                            New Microsoft.CodeAnalysis.CSharp.CSharpCompilationOptions(
                                                                                outputKind:=OutputKind.DynamicallyLinkedLibrary,
                                                                                platform:=Platform.AnyCpu
                                                                            ))
            Else
                ' Visual Basic sets the root namespace to AssemblyName, turns Option Explicit off,
                ' checks integer overflow and emits unoptimized debug code.
                cp = VisualBasicCompilation.Create(OutputName, cpsyntax, referenceMetadatas.Values,
                                                   New VisualBasicCompilationOptions(
                                                       outputKind:=OutputKind.DynamicallyLinkedLibrary,
                                                       scriptClassName:="Script",
                                                       rootNamespace:=AssemblyName,
                                                       optionExplicit:=False,
                                                       concurrentBuild:=True,
                                                       parseOptions:=cps,
                                                       optimizationLevel:=OptimizationLevel.Debug,
                                                       checkOverflow:=True,
                                                       platform:=Platform.AnyCpu
                                                   ))
            End If

            ' Replaces any cached instance with a new one. The cache is changed only after a
            ' successful emit.
            result = New CompiledAssembly()
            Using ms As New MemoryStream()
                Using pdbms As New MemoryStream()
                    ' The image and its symbols are emitted to separate streams so both can be
                    ' loaded from memory.
                    Dim er As EmitResult = cp.Emit(ms, pdbms)
                    If er.Success Then
                        ms.Seek(0, SeekOrigin.Begin)
                        Dim buffer As Byte() = ms.ToArray()

                        result.Pdb = pdbms.ToArray()
                        result.Metadata = AssemblyMetadata.CreateFromImage(buffer)
                        ' Loading from byte arrays uses no file on disk, and every successful
                        ' compile loads another assembly into the AppDomain.
                        result.Assembly = Assembly.Load(buffer, result.Pdb)
                        result.AssemblyName = AssemblyName
                        result.Size = buffer.Length
                        result.IsProductExtension = True
                        result.CompileLanguageTypeId = CompileLanguageTypeId
                        result.DeploymentKey = DeploymentKey
                        result.ProductExtensionAssemblyId = ProductExtensionAssemblyId
                        ' Records the dependencies that were compiled or found before this build.
                        result.ProductExtensionDependencies.AddRange(Dependencies)
                        ' Stores under AssemblyName, replacing whatever entry is there. The lambda
                        ' ignores the old value.
                        ProductExtensions.AddOrUpdate(AssemblyName, result, Function(k, v) result)
                    Else
                        ' Failure throws with every diagnostic passed through FormatDiagnostic,
                        ' one per line. Any expired cache entry stays as it was.
                        Throw New InvalidOperationException($"Product extension {AssemblyName} compile errors:{Environment.NewLine}{String.Join(Environment.NewLine, er.Diagnostics.Select(Function(d) FormatDiagnostic(d)))}")
                    End If
                End Using
            End Using

            Return result
        End Function

        ''' <summary>
        ''' Only C# source is wrapped; content in any other language comes back unchanged.
        ''' </summary>
        Public Shared Function FormatSource(content As String, assemblyName As String, languageTypeId As CompileLanguageType) As String
            If (languageTypeId <> CompileLanguageType.CSHARP) Then
                Return content
            End If

            ' Indents the body one level and removes trailing whitespace so the closing brace sits
            ' on its own line.
            content = content.Indent(1).TrimEnd()

            ' Doubled braces in the interpolated string produce literal braces. Name "X" and body
            ' "class A {}" give a namespace X block that contains the indented class.
            Return $"namespace {assemblyName}{Environment.NewLine}{{{Environment.NewLine}{content}{Environment.NewLine}}}{Environment.NewLine}"
        End Function

        <CLSCompliant(False)>
        Public Shared Function FormatDiagnostic(d As Diagnostic) As String
            Dim result As String = d.ToString()
            Dim src As ValueTuple(Of Integer, Integer) = GetDiagnosticLocation(d)
            Dim line As Integer = src.Item1
            Dim character As Integer = src.Item2
            ' No parsable line number means the plain diagnostic text is returned.
            If line <= 0 Then
                Return result
            End If

            ' The tree text is split on Environment.NewLine. A missing tree, or fewer lines than
            ' the reported line number, returns the plain text.
            Dim sourceLines As String() = d.Location?.SourceTree?.ToString()?.Split({Environment.NewLine}, StringSplitOptions.None)
            If If(sourceLines?.Length, 0) < line Then
                Return result
            End If

            Dim sourceLine As String = sourceLines(line - 1)
            ' A column past the end of the line puts the caret at the end; column 0 leaves the
            ' line unmarked, and "@(n)" omits the column.
            If character > sourceLine.Length Then
                sourceLine &= "^"
            ElseIf character > 0 Then
                sourceLine = sourceLine.Insert(character - 1, "^")
            End If

            Return $"{result} -> @({line}{If(character > 0, $",{character}", String.Empty)}): '{sourceLine.Trim()}'"
        End Function

        ''' <summary>
        ''' Reads "(line,column)" from the diagnostic's text, starting at the first "(" anywhere in
        ''' it. For "x.vb(12,7): error" this gives (12,7); text without both parentheses gives
        ''' (0,0).
        ''' </summary>
        Private Shared Function GetDiagnosticLocation(d As Diagnostic) As ValueTuple(Of Integer, Integer)
            Dim text As String = d.ToString()
            Dim start As Integer = text.IndexOf("("c) + 1
            If start <= 0 Then
                Return (0, 0)
            End If

            Dim [end] As Integer = text.IndexOf(")"c, start)
            If [end] < 0 Then
                Return (0, 0)
            End If

            Dim parts As String() = text.Substring(start, [end] - start).Split(","c)
            If If(parts?.Length, 0) = 0 Then
                Return (0, 0)
            End If

            Dim line As Integer
            If Not Integer.TryParse(parts(0), line) Then
                line = 0
            End If

            Dim character As Integer
            ' A missing second part leaves the column at its default of 0, as does one that does
            ' not parse.
            If parts.Length > 1 AndAlso Not Integer.TryParse(parts(1), character) Then
                character = 0
            End If

            Return (line, character)
        End Function

        ''' <summary>
        ''' Expires all cached product extensions
        ''' </summary>
        Public Shared Sub ExpireAll()
            ' Entries stay in the cache with only their flag set. The next Find, Load or instance
            ' Compile sees the flag and recompiles unless the deployment key is unchanged.
            For Each ca As CompiledAssembly In ProductExtensions.Values.Where(Function(x) x IsNot Nothing)
                ca.IsExpired = True
            Next
        End Sub

        ''' <summary>
        ''' Compiles the product extension, returning an instance of CompiledAssembly
        ''' </summary>
        ''' <param name="assemblyName">Product extension name</param>
        ''' <returns>A fresh instance of CompiledAssembly</returns>
        Public Shared Function Compile(assemblyName As String) As CompiledAssembly
            ' Uses the first non-null IProductExtension instance that AssemblyResolver can create.
            ' Returns Nothing when there is none or its Load yields Nothing, and Using skips
            ' disposal of a Nothing reference.
            Dim baseCompiler As IProductExtension =
                    AssemblyResolver.CreateAvailableUtilityAssemblyInstances(Of IProductExtension)().
                                     FirstOrDefault(Function(i) i IsNot Nothing)
            Using baseCompiler
                Return baseCompiler?.Load(assemblyName)?.Compile()
            End Using
        End Function

        ''' <summary>
        ''' Loads the product extension
        ''' </summary>
        ''' <param name="assemblyName">Product extension name</param>
        ''' <returns>Product extension</returns>
        ''' <remarks>
        ''' If product extension is not compiled, it will attempt to compile it once.
        ''' If product extension has already been compiled, it will return the compiled version.
        ''' </remarks>
        Public Shared Function Load(assemblyName As String) As CompiledAssembly
            ' The key is the name without its deployment suffix, so "Rating_v00000000000042" looks
            ' up "Rating". ConcurrentDictionary can run the factory more than once when callers
            ' race.
            Dim compiled As CompiledAssembly = ProductExtensions.GetOrAdd(RemoveDeploymentKey(assemblyName), Function(x) Compile(x))
            If compiled Is Nothing Then
                ' A Nothing result is removed so a later Load tries to compile again instead of
                ' reading a cached Nothing.
                ProductExtensions.TryRemove(RemoveDeploymentKey(assemblyName), compiled)
            End If

            Return Refresh(compiled)
        End Function

        ''' <summary>
        ''' Attempts to find and return the product extension if previously loaded
        ''' </summary>
        ''' <param name="assemblyName"> Product extension name </param>
        ''' <returns> Product extension </returns>
        Public Shared Function Find(assemblyName As String) As CompiledAssembly
            ' Never compiles a missing entry; only an expired one is recompiled by Refresh.
            Return Refresh([Get](assemblyName))
        End Function

        Private Shared Function [Get](assemblyName As String) As CompiledAssembly
            Dim result As CompiledAssembly = Nothing
            Return If(ProductExtensions.TryGetValue(RemoveDeploymentKey(assemblyName), result), result, Nothing)
        End Function

        Private Shared Function RemoveDeploymentKey(assemblyName As String) As String
            ' Only a trailing part that parses as a Long counts as a key. "Foo_v00000000000042"
            ' becomes "Foo", while "My_value" stays unchanged because "alue" fails to parse.
            Dim idx As Integer = assemblyName.LastIndexOf("_v")
            If idx >= 0 AndAlso Long.TryParse(assemblyName.Substring(idx + 2), Nothing) Then
                assemblyName = assemblyName.Substring(0, idx)
            End If

            Return assemblyName
        End Function

        ''' <summary>
        ''' Unexpired or Nothing input comes back unchanged.
        ''' </summary>
        Private Shared Function Refresh(ca As CompiledAssembly) As CompiledAssembly
            If ca Is Nothing OrElse Not ca.IsExpired Then
                Return ca
            End If

            Dim result As CompiledAssembly = Compile(ca.AssemblyName)
            If result Is Nothing Then
                ' This TryRemove overload removes the key whatever its current value, and writes
                ' the removed value into ca.
                ProductExtensions.TryRemove(ca.AssemblyName, ca)
            Else
                ' Replaces the entry only if it still holds ca, so a newer entry stored meanwhile
                ' by another caller is kept.
                ProductExtensions.TryUpdate(ca.AssemblyName, result, ca)
            End If

            Return result
        End Function

        ''' <summary>
        ''' Resolves the currently loaded assembly in this AppDomain by either [product extension name] or
        ''' [product extension friendly name]
        ''' </summary>
        Public Shared Function TryLoadAssembly(name As String) As Assembly
            ' The ".dll" check is case-sensitive. Matching is by prefix, so "Foo" also matches a
            ' loaded assembly whose friendly name begins with "FooBar".
            If String.Compare(Path.GetExtension(name), ".dll", StringComparison.Ordinal) = 0 Then
                name = Path.GetFileNameWithoutExtension(name)
            End If

            Return AppDomain.CurrentDomain.FindAssembly(Function(x) x.GetFriendlyName().StartsWith(name, StringComparison.Ordinal))
        End Function

        ''' <summary>
        ''' Resolves the currently loaded assembly in this AppDomain by either [product extension name] or
        ''' [product extension friendly name]
        ''' </summary>
        Public Shared Function TryLoadAssembly(assemblyName As String, deploymentKey As Long) As Assembly
            ' Builds the same OutputName a compile would use. Name "My Ext" with key 42 searches
            ' for "MyExt_v00000000000042".
            Return TryLoadAssembly((New ProductExtensionAssembly() With {
                            .AssemblyName = assemblyName,
                            .DeploymentKey = deploymentKey
                        }).OutputName)
        End Function

        Private Function ReferenceDependencies(ref As ProductExtensionReference) As IEnumerable(Of ProductExtensionAssembly)
            ' Keeps only dependencies whose AssemblyName equals the reference name exactly, case
            ' included.
            Return If(Dependencies.SafeCount() = 0, Enumerable.Empty(Of ProductExtensionAssembly),
                      Dependencies.Where(Function(d) String.Compare(ref.Name, d.AssemblyName, StringComparison.Ordinal) = 0))
        End Function

        Private Shared Function LoadWithPartialName(name As String) As System.Reflection.Assembly
            Return Assembly.LoadWithPartialName(name)
        End Function

        Private Sub AddReferences(metadatas As Dictionary(Of String, MetadataReference))
            ' Each reference is tried in order: an assembly already loaded under that name, then a
            ' partial-name load, then the loaded output of a matching dependency. A reference that
            ' stays unresolved is only traced, and the compile reports any missing types.
            For Each ref In References
                Dim asm = AppDomain.CurrentDomain.GetAssemblyByName(ref.Name)
                If asm Is Nothing Then
                    Try
                        asm = LoadWithPartialName(ref.Name)
                    Catch ex As FileNotFoundException
                    End Try
                    If asm Is Nothing Then
                        For Each dep In ReferenceDependencies(ref)
                            asm = TryLoadAssembly(dep.AssemblyName, dep.DeploymentKey)
                            If asm IsNot Nothing Then
                                Exit For
                            End If
                        Next
                    End If
                End If
                If asm IsNot Nothing Then
                    RoslynMetadata.AddReference(metadatas, asm)
                Else
                    DebugUtils.Trace($"Reference {ref.Name} not found.")
                End If
            Next

            ' These assemblies are added for every compile, whatever the extension's own reference
            ' list contains.
            RoslynMetadata.AddReference(metadatas, Me.[GetType]().Assembly)
            RoslynMetadata.AddReference(metadatas, GetType(Integer).Assembly)
            RoslynMetadata.AddReference(metadatas, LoadWithPartialName("System"))
            RoslynMetadata.AddReference(metadatas, LoadWithPartialName("System.Data.SqlClient"))
            RoslynMetadata.AddReference(metadatas, LoadWithPartialName("System.Private.ServiceModel"))
            RoslynMetadata.AddReference(metadatas, LoadWithPartialName("System.ServiceModel.Primitives"))
            RoslynMetadata.AddReference(metadatas, LoadWithPartialName("Microsoft.VisualBasic"))
        End Sub

        ''' <summary>
        ''' Returns the first CompiledAssemblyAttribute applied directly to the assembly, ignoring
        ''' inheritance, or Nothing for a Nothing assembly or one without the attribute.
        ''' </summary>
        Public Shared Function GetCompiledAssemblyAttribute(assembly As Assembly) As CompiledAssemblyAttribute
            Return If(assembly IsNot Nothing, TryCast(assembly.GetCustomAttributes(GetType(CompiledAssemblyAttribute),
                                                                                   False).
                                                              FirstOrDefault(), CompiledAssemblyAttribute), Nothing)
        End Function

        ''' <summary>
        ''' Packs one generated project per assembly into an in-memory ZIP and returns its bytes.
        ''' Returns Nothing when SafeCount reports no assemblies.
        ''' </summary>
        Public Shared Function Export(assemblies As IEnumerable(Of ProductExtensionAssembly),
                                      referencePaths As IEnumerable(Of String), targetFrameworkVersion As String,
                                      validation As DiamondValidation, Optional postBuild As String = "") As Byte()
            If assemblies.SafeCount() = 0 Then
                Return Nothing
            End If

            Dim projects As New List(Of ExtensionProjectGenerator)
            Dim zipEntry As ZipArchiveEntry
            ' Sorted by dependency count, with fewer first. OrderBy is stable, so ties keep their
            ' input order.
            Dim extensionAssemblies = assemblies.OrderBy(Function(a) a.Dependencies.SafeCount())
            Using ms As New MemoryStream()
                Using z As New ZipArchive(ms, ZipArchiveMode.Update, True)
                    For Each extension In extensionAssemblies
                        System.Diagnostics.Trace.WriteLine(extension.AssemblyName)

                        ' Only the first reference path is used. Each project is placed under a
                        ' folder named after its assembly.
                        Dim projectGenerator As New ExtensionProjectGenerator() With {
                            .Assembly = extension,
                            .ReferencePath = If(referencePaths.FirstOrDefault(), String.Empty),
                            .PostBuildEvent = postBuild,
                            .ProjectParentPath = $"{extension.AssemblyName}/"
                        }

                        ' A blank framework version leaves the generator's own default.
                        If Not String.IsNullOrWhiteSpace(targetFrameworkVersion) Then
                            projectGenerator.TargetFrameworks = targetFrameworkVersion
                        End If

                        ' The name ends in "/", so the entry marks the project's folder inside the
                        ' archive.
                        zipEntry = z.CreateEntry(projectGenerator.ProjectParentPath, CompressionLevel.Optimal)
                        projectGenerator.Write(z, validation)
                        projects.Add(projectGenerator)
                    Next
                    ' A solution file is added only when more than one assembly is exported.
                    If assemblies.SafeCount() > 1 Then
                        zipEntry = z.CreateEntry("Solution.sln", CompressionLevel.Optimal)
                        Using s As IO.Stream = zipEntry.Open()
                            Using streamWriter As New StreamWriter(s)
                                streamWriter.Write(ExtensionProjectGenerator.GetSolution(projects, True, String.Empty))
                                streamWriter.Flush()
                            End Using
                        End Using
                    End If
                End Using
                ' The archive was opened with leaveOpen True, so ms is still readable here.
                ' Disposing the archive at End Using has already written its directory into the
                ' stream.
                ms.Seek(0, SeekOrigin.Begin)
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>
        ''' Exports the product extension
        ''' </summary>
        ''' <returns>A byte array view the zip file</returns>
        Public Function Export(referencePaths As IEnumerable(Of String), targetFrameworkVersion As String,
                               validation As DiamondValidation, Optional postBuild As String = "") As Byte()
            ' This assembly comes first, followed by its direct dependencies only; the shared
            ' Export then reorders them by dependency count.
            Dim oResult As New List(Of ProductExtensionAssembly) From {
                Me
            }
            oResult.AddRange(Dependencies)

            Return Export(DirectCast(oResult, IEnumerable(Of ProductExtensionAssembly)), referencePaths, targetFrameworkVersion,
                          validation, postBuild)
        End Function

        Public Overrides Function ToString() As String
            Return AssemblyName
        End Function

#End Region

#Region "Properties"

        ''' <summary>Gets or sets the productextensionassembly_id value.</summary>
        Public Property ProductExtensionAssemblyId As Integer
            Get
                Return m_ProductExtensionAssemblyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ProductExtensionAssemblyId, value, "ProductExtensionAssemblyId", True)
            End Set
        End Property

        ''' <summary>Gets or sets the dscr value.</summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>Gets or sets the name value.</summary>
        Public Property AssemblyName As String
            Get
                Return m_AssemblyName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_AssemblyName, value, "AssemblyName", True)
            End Set
        End Property

        ''' <summary>Gets or sets the deployment_version value.</summary>
        Public Property DeploymentVersion As Integer
            Get
                Return m_DeploymentVersion
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_DeploymentVersion, value, "DeploymentVersion", True)
            End Set
        End Property

        ''' <summary>Gets or sets the deployment_name value.</summary>
        Public Property DeploymentName As String
            Get
                Return m_DeploymentName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_DeploymentName, value, "DeploymentName", True)
            End Set
        End Property

        ''' <summary>Gets or sets the deployment_key value.</summary>
        Public Property DeploymentKey As Long
            Get
                Return m_DeploymentKey
            End Get
            Set(value As Long)
                Me.SetFieldValue2(m_DeploymentKey, value, "DeploymentKey", True)
            End Set
        End Property

        ''' <summary>Collection of Classes</summary>
        Public Overloads Property Classes As InsCollection(Of ProductExtensionClass)
            Get
                ' Created on first read, so callers never get Nothing from this getter.
                If m_Classes Is Nothing Then m_Classes = New InsCollection(Of ProductExtensionClass)
                Return m_Classes
            End Get
            Set(value As InsCollection(Of ProductExtensionClass))
                Me.SetFieldValue(m_Classes, value, "Classes", False)
            End Set
        End Property

        ''' <summary>Collection of containers for grouping items inside the extension.</summary>
        Public Overloads Property Containers As InsCollection(Of ProductExtensionContainer)
            Get
                If m_Containers Is Nothing Then m_Containers = New InsCollection(Of ProductExtensionContainer)
                Return m_Containers
            End Get
            Set(value As InsCollection(Of ProductExtensionContainer))
                ' Assigned directly rather than through SetFieldValue, unlike the Classes,
                ' References and ImportStatements setters.
                m_Containers = value
            End Set
        End Property

        ''' <summary>Collection of references</summary>
        Public Overloads Property References As InsCollection(Of ProductExtensionReference)
            Get
                If m_References Is Nothing Then m_References = New InsCollection(Of ProductExtensionReference)
                Return m_References
            End Get
            Set(value As InsCollection(Of ProductExtensionReference))
                Me.SetFieldValue(m_References, value, "References", False)
            End Set
        End Property

        ''' <summary>Collection of imports</summary>
        Public Overloads Property ImportStatements As InsCollection(Of ProductExtensionImport)
            Get
                If m_ImportStatements Is Nothing Then m_ImportStatements = New InsCollection(Of ProductExtensionImport)
                Return m_ImportStatements
            End Get
            Set(value As InsCollection(Of ProductExtensionImport))
                Me.SetFieldValue(m_ImportStatements, value, "ImportStatements", False)
            End Set
        End Property

        ''' <summary>Gets or sets the is_base_override value.</summary>
        Public Property IsBaseOverride As Boolean
            Get
                Return m_IsBaseOverride
            End Get
            Set(value As Boolean)
                ' This setter and the next three assign the field directly, without SetFieldValue.
                m_IsBaseOverride = value
            End Set
        End Property

        ''' <summary>Gets or sets the compilelanguagetype_id value.</summary>
        Public Property CompileLanguageTypeId As CompileLanguageType
            Get
                Return m_CompileLanguageTypeId
            End Get
            Set(value As CompileLanguageType)
                m_CompileLanguageTypeId = value
            End Set
        End Property

        ''' <summary> Gets or sets the status code </summary>
        Public Property StatusCodeId As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(value As Integer)
                m_StatusCodeId = value
            End Set
        End Property

        ''' <summary> Gets or sets the assembly type </summary>
        Public Property AssemblyTypeId As Integer
            Get
                Return m_AssemblyTypeId
            End Get
            Set(value As Integer)
                m_AssemblyTypeId = value
            End Set
        End Property

        ''' <summary> Gets and sets the version description </summary>
        Public Property VersionDescription As String
            Get
                Return m_VersionDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VersionDescription, value, "VersionDescription", True)
            End Set
        End Property

        ''' <summary> Gets and sets the dependencies </summary>
        Public Overloads Property Dependencies As InsCollection(Of ProductExtensionAssembly)
            Get
                ' Never Nothing from this getter, so the AddRange calls in Compile and Export
                ' always get a collection.
                If m_Dependencies Is Nothing Then m_Dependencies = New InsCollection(Of ProductExtensionAssembly)
                Return m_Dependencies
            End Get
            Set(value As InsCollection(Of ProductExtensionAssembly))
                Me.SetFieldValue2(m_Dependencies, value, "Dependencies", True)
            End Set
        End Property

        ''' <summary>
        ''' Created on first read. Outside code sees it only as a read-only sequence through
        ''' GetPaths.
        ''' </summary>
        Private ReadOnly Property Paths As List(Of String)
            Get
                If m_Paths Is Nothing Then m_Paths = New List(Of String)
                Return m_Paths
            End Get
        End Property

        Public ReadOnly Property OutputName As String
            Get
                ' Spaces and colons are removed and the key is zero-padded to 14 digits: "My Ext"
                ' with key 42 gives "MyExt_v00000000000042". RemoveDeploymentKey on that result
                ' yields "MyExt".
                Return $"{AssemblyName.Replace(" ", "").Replace(":", "")}_v{DeploymentKey:D14}"
            End Get
        End Property

#End Region

#Region "Serialization and Creation Methods"

        ''' <summary>
        ''' Constructor for the ProductExtensionAssembly class.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Function GetPaths() As IEnumerable(Of String)
            Return Paths
        End Function

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Blank strings become Nothing so EmitDefaultValue False leaves them out of the
            ' output.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_AssemblyName) Then m_AssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_DeploymentName) Then m_DeploymentName = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores empty strings after writing. A value of "  " therefore reads "" once the
            ' object has been serialized.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AssemblyName Is Nothing Then m_AssemblyName = String.Empty
            If m_DeploymentName Is Nothing Then m_DeploymentName = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Members absent from the serialized data come back as empty strings, not Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AssemblyName Is Nothing Then m_AssemblyName = String.Empty
            If m_DeploymentName Is Nothing Then m_DeploymentName = String.Empty
        End Sub

#End Region

    End Class


End Namespace
