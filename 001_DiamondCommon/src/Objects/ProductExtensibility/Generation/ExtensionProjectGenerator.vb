' Builds SDK-style .csproj or .vbproj project files and their source files for a product extension
' assembly, and writes them either to a folder or into a zip archive. The project XML and the
' container sources are built on first access of Project and Containers and then cached, so
' changes made after that first access are not reflected. GetSourceCode gathers the container
' sources, a generated AssemblyInfo file and, for VB, an embedded My.vb. Both Write overloads emit
' the project file before those sources. GetSolution and WriteSolution produce a .sln with one
' project per generator and dependency sections drawn from the assembly's transitive dependencies,
' while failures from file and archive writes are collected as validation messages rather than
' thrown.
Imports System.IO.Compression
Imports Diamond.Common.Composer.Enums.ProductExtension
Imports Diamond.Common.Objects.ProductExtensibility.Extensions.Microsoft
Imports Microsoft.Extensions.FileProviders

Namespace Objects.ProductExtensibility.Generation
	Public Class ExtensionProjectGenerator
		Public Property Directory As IO.DirectoryInfo
		Public Property Assembly As ProductExtensionAssembly
		Public Property ProjectPath As String
		''' <summary>
		''' When true, CreatePath writes into a new timestamped subfolder named after the assembly
		''' instead of directly into Directory.
		''' </summary>
		Public Property CreateSubDirectory As Boolean = False
		Public Property PostBuildEvent As String = String.Empty
		''' <summary>
		''' Left blank, this is filled from the entry assembly when the project is first built, and
		''' a value starting with "v", such as "v4.8", is rewritten to "net48"; BuildBaseGroup
		''' stores the result back here.
		''' </summary>
		Public Property TargetFrameworks As String
		Friend Const ProductDescription As String = "Diamond Product Extension"
		''' <summary>
		''' Collects messages for the parameterless Write, WriteProject and WriteSolution; it lives
		''' as long as the generator, so repeated calls keep adding to the same set.
		''' </summary>
		Private ReadOnly Property Validation As New DiamondValidation
		''' <summary>
		''' Built on first read and cached; later changes to Assembly, TargetFrameworks or
		''' ReferencePath do not alter the cached document.
		''' </summary>
		Public ReadOnly Property Project As XDocument
			Get
				If m_Project Is Nothing Then m_Project = GenerateProjectDocument()
				Return m_Project
			End Get
		End Property
		Private m_Project As XDocument
		Public ReadOnly Property Containers As List(Of Generation.SourceCode)
			Get
				If m_Containers Is Nothing Then m_Containers = GenerateContainers()
				Return m_Containers
			End Get
		End Property
		Private m_Containers As List(Of Generation.SourceCode)
		Public ReadOnly Property Language As Diamond.Common.Composer.Enums.ProductExtension.CompileLanguageType
			Get
				' Falls back to VB.NET when Assembly is Nothing.
				Return If(Assembly?.CompileLanguageTypeId, CompileLanguageType.VBNET)
			End Get
		End Property
		Public Property ReferencePath As String
			Get
				' The getter stores a fixed default folder when the value is blank and always
				' appends a trailing backslash, so "C:\refs" becomes "C:\refs\"; HintPath values
				' are built by plain concatenation with this value and need that separator.
				If String.IsNullOrWhiteSpace(m_ReferencePath) Then m_ReferencePath = "K:\Bin.Net\"
				If Not m_ReferencePath.EndsWith("\") Then
					m_ReferencePath += "\"
				End If
				Return m_ReferencePath
			End Get
			Set(value As String)
				m_ReferencePath = value
			End Set
		End Property
		Private m_ReferencePath As String
		''' <summary>
		''' Prefix for zip entry names and for the paths of non-master projects in a solution.
		''' </summary>
		Public Property ProjectParentPath As String = $"..{IO.Path.DirectorySeparatorChar}"
		''' <summary>
		''' A new GUID for each instance, so one assembly gets a different project id every time a
		''' generator is created; GetSolution matches dependency ids only against the generators in
		''' the list it is given.
		''' </summary>
		Public ReadOnly Property ProjectIdentifier As String = Guid.NewGuid.ToString.ToUpperInvariant
		Public ReadOnly Property IsCSharp As Boolean
			Get
				Return Me.Language = CompileLanguageType.CSHARP
			End Get
		End Property
		Private Shared Function WriteProject(extensionAssembly As ProductExtensionAssembly, targetDirectory As IO.DirectoryInfo) As DiamondValidation
			Dim x As New ExtensionProjectGenerator With {
				.Assembly = extensionAssembly,
				.Directory = targetDirectory
			}
			Return x.Write()
		End Function
		''' <summary>
		''' The project file entry is written first, then each source entry under ProjectParentPath;
		''' failures go into the caller's validation object, not this instance's.
		''' </summary>
		Public Sub Write(archive As ZipArchive, validation As DiamondValidation)
			Me.WriteProjectFileEntry(archive, validation)
			For Each x As SourceCode In GetSourceCode(Assembly)
				x.WriteEntry(archive, ProjectParentPath, validation)
			Next
		End Sub
		''' <summary>
		''' The "[a"/"&lt;A" prefix joined with "ssembly:" yields "[assembly:" for C# or
		''' "&lt;Assembly:" for VB, so assembly "Ext" with key 5 gives one line applying the
		''' attribute's full type name with ("Ext", 5), closed by "]" or "&gt;".
		''' </summary>
		Private Shared Function BuildAssemblyInfo(extensionAssembly As ProductExtensionAssembly) As SourceCode
			Dim fileName As String = "AssemblyInfo."
			Dim isCSharpSource As Boolean = (extensionAssembly.CompileLanguageTypeId = CompileLanguageType.CSHARP)
			Dim content As New Text.StringBuilder()
			If isCSharpSource Then
				fileName += "cs"
				content.AppendLine($"using System.Reflection;")
				content.AppendLine($"using System.Runtime.CompilerServices;")
				content.AppendLine($"using System.Runtime.InteropServices;")
			Else
				fileName += "vb"
				content.AppendLine($"Imports System")
				content.AppendLine($"Imports System.Reflection")
				content.AppendLine($"Imports System.Runtime.InteropServices")
			End If
			content.AppendLine($"{If(isCSharpSource, "[a", "<A")}ssembly: {GetType(CompiledAssemblyAttribute).FullName}(""{extensionAssembly.AssemblyName}"", {extensionAssembly.DeploymentKey}){If(isCSharpSource, "]", ">")}")

			Return New SourceCode(fileName, content.ToString, extensionAssembly)
		End Function
		''' <summary>
		''' A fresh generator is used, so the list reflects the assembly's current containers rather
		''' than another instance's cache; the order is containers, then AssemblyInfo, then My.vb
		''' for VB only. A My.vb resource that fails to load surfaces as FileNotFoundException.
		''' </summary>
		Public Shared Function GetSourceCode(assembly As ProductExtensionAssembly) As IEnumerable(Of Generation.SourceCode)
			Dim languageType As CompileLanguageType = assembly.CompileLanguageTypeId

			Dim extGen As New ExtensionProjectGenerator With {
				.Assembly = assembly
			}
			' The list is copied from Containers first, and the From initializer then appends
			' AssemblyInfo after it.
			Dim source As New List(Of Generation.SourceCode)(extGen.Containers) From {
				BuildAssemblyInfo(assembly)
			}
			If languageType = CompileLanguageType.VBNET Then
				source.Add(New Generation.SourceCode("My.vb", GetResourceString(Reflection.Assembly.GetExecutingAssembly, "My.vbtxt", "Diamond.Common"), assembly))
			End If
			Return source
		End Function
		''' <summary>
		''' The folder is created and the project is written, with errors collected, before each
		''' source file; item messages are merged without duplicates. ProjectPath is set even when
		''' errors were collected.
		''' </summary>
		Public Function Write() As DiamondValidation
			Dim path As String = CreatePath()
			Me.WriteProject(path)

			For Each item As SourceCode In GetSourceCode(Assembly)
				Dim itemValidation As DiamondValidation = item.WriteToFileSystem(path)
				If itemValidation.HasAnyItems Then Me.Validation.MergeWithoutDuplicates(itemValidation)
			Next
			' The success message is added only when nothing has been collected, including
			' messages left from earlier calls on the same instance.
			If Not Validation.HasAnyItems Then Validation.AddOther(BuildSuccessMessage(path))
			Me.ProjectPath = IO.Path.Combine(path, Me.CreateProjectFileName)
			Return Me.Validation
		End Function
		Private Shared Function BuildSuccessMessage(path As String) As String
			Dim b As New Text.StringBuilder
			With b
				.AppendLine("The Assembly has been successfully been saved to the file system.")
				.AppendLine($"It may be accessed at: {path}")
			End With
			Return b.ToString
		End Function
		''' <summary>
		''' With CreateSubDirectory set, assembly "Ext" gets a folder named "Ext " plus the current
		''' time in "d-M-yyyy HHmm" form. CreateDirectory does nothing when the folder already
		''' exists.
		''' </summary>
		Private Function CreatePath() As String
			Dim p As String = Me.Directory.FullName
			If Me.CreateSubDirectory Then
				Dim v As String = Date.Now.ToString("d-M-yyyy HHmm")
				p = IO.Path.Combine(p, $"{Assembly.AssemblyName} {v}")
			End If
			IO.Directory.CreateDirectory(p)
			Return p
		End Function
		''' <summary>
		''' A Nothing folder is skipped silently. Reading Project builds the document on the first
		''' call, and the file is written as UTF-8 without a byte-order mark.
		''' </summary>
		Public Sub WriteProject(folder As String)
			Try
				If folder Is Nothing Then Return
				IO.File.WriteAllText(IO.Path.Combine(folder, Me.CreateProjectFileName), Me.Project.ToString, New Text.UTF8Encoding(False))
			Catch ex As Exception
				Me.Validation.AddError(ex.Message) : Return
			End Try
		End Sub
		''' <summary>
		''' Recursively collects direct and indirect dependencies, and the comparer removes repeats:
		''' if A depends on B and C, and B depends on C, the result for A is {B, C}.
		''' </summary>
		Private Shared Function AllDependencies(pe As ProductExtensionAssembly) As IEnumerable(Of ProductExtensionAssembly)
			Return If(pe.Dependencies.Any, pe.Dependencies.Union(pe.Dependencies.SelectMany(Function(x) AllDependencies(x)), New ProductExtensionAssemblyComparer), Enumerable.Empty(Of ProductExtensionAssembly))
		End Function
		''' <summary>
		''' Returns an empty string for no generators. The first generator is the master, whose path
		''' is its bare project file name; each other project gets projectParentPath plus
		''' "name\file", so with "..\" a VB dependency "B" becomes "..\B\B.vbproj". With
		''' projectsInSubfolders every project, the master included, uses "name\file".
		''' </summary>
		Public Shared Function GetSolution(gens As IEnumerable(Of ExtensionProjectGenerator), projectsInSubfolders As Boolean, projectParentPath As String) As String
			If gens.SafeCount = 0 Then Return String.Empty
			Dim b As New Text.StringBuilder
			With b
				.AppendLine("Microsoft Visual Studio Solution File, Format Version 12.00")
				.AppendLine("# Visual Studio Version 16")
				.AppendLine("VisualStudioVersion = 16.0.31129.286")
				.AppendLine("MinimumVisualStudioVersion = 10.0.40219.1")
				Dim masterName As String = gens.First.Assembly.AssemblyName
				Dim t As String = vbTab
				Dim t2 As String = $"{t}{t}"
				For Each g As ExtensionProjectGenerator In gens
					Dim name As String = g.Assembly.AssemblyName
					Dim typeGuid As String = If(g.Assembly.CompileLanguageTypeId = CompileLanguageType.CSHARP, "9A19103F-16F7-4668-BE54-9A1E7A4F7556", "778DAE3C-4631-46EA-AA77-85C1314464D9")
					Dim path As String = g.CreateProjectFileName
					Dim fullPath = $"{name}{IO.Path.DirectorySeparatorChar}{path}"
					If projectsInSubfolders Then
						path = fullPath
					Else
						If name <> masterName Then
							path = $"{projectParentPath}{fullPath}"
						End If
					End If
					.AppendLine($"Project(""{{{typeGuid}}}"") = ""{name}"", ""{path}"", ""{{{g.ProjectIdentifier}}}""")
					' A section is written only when there are direct dependencies; it lists every
					' transitive dependency that has a generator in gens, and dependencies without
					' one are left out.
					If g.Assembly.Dependencies.SafeCount > 0 Then
						.AppendLine($"{t}ProjectSection(ProjectDependencies) = postProject")
						For Each d As ProductExtensionAssembly In AllDependencies(g.Assembly)
							Dim gen As ExtensionProjectGenerator = gens?.Find(Function(x) x.Assembly.ProductExtensionAssemblyId = d.ProductExtensionAssemblyId)
							If gen IsNot Nothing Then
								.AppendLine($"{t2}{{{gen.ProjectIdentifier}}} = {{{gen.ProjectIdentifier}}}")
							End If
						Next

						.AppendLine($"{t}EndProjectSection")
					End If
					.AppendLine("EndProject")
				Next
				.AppendLine("Global")
				.AppendLine($"{t}GlobalSection(SolutionConfigurationPlatforms) = preSolution")
				.AppendLine($"{t2}Debug|Any CPU = Debug|Any CPU")
				.AppendLine($"{t2}Release|Any CPU = Release|Any CPU")
				.AppendLine($"{t}EndGlobalSection")
				.AppendLine($"{t}GlobalSection(ProjectConfigurationPlatforms) = postSolution")
				' Each project gets Debug and Release configurations for Any CPU, keyed by the
				' same ProjectIdentifier used in its Project line.
				For Each g As ExtensionProjectGenerator In gens
					Dim id As String = $"{t2}{{{g.ProjectIdentifier}}}"
					.AppendLine($"{id}.Debug|Any CPU.ActiveCfg = Debug|Any CPU")
					.AppendLine($"{id}.Debug|Any CPU.Build.0 = Debug|Any CPU")
					.AppendLine($"{id}.Release|Any CPU.ActiveCfg = Release|Any CPU")
					.AppendLine($"{id}.Release|Any CPU.Build.0 = Release|Any CPU")
				Next

				.AppendLine($"{t}EndGlobalSection")
				.AppendLine($"{t}GlobalSection(SolutionProperties) = preSolution")
				.AppendLine($"{t2}HideSolutionNode = FALSE")
				.AppendLine($"{t}EndGlobalSection")

				.AppendLine($"{t}GlobalSection(ExtensibilityGlobals) = postSolution")
				' A new solution GUID is generated on every call.
				.AppendLine($"{t2}SolutionGuid = {{{Guid.NewGuid.ToString.ToUpperInvariant}}}")
				.AppendLine($"{t}EndGlobalSection")

				.AppendLine("EndGlobal")
			End With
			Return b.ToString
		End Function
		''' <summary>
		''' This generator is placed first so it becomes the master, followed by one fresh generator
		''' per transitive dependency. The .sln is named after the assembly, and the dependency
		''' paths are resolved through ProjectParentPath.
		''' </summary>
		Public Sub WriteSolution(folder As String)
			Try
				If folder Is Nothing Then Return
				Dim gens As New List(Of ExtensionProjectGenerator) From {Me}
				gens.AddRange(AllDependencies(Me.Assembly).Select(Function(d) New ExtensionProjectGenerator With {.Assembly = d}))
				IO.File.WriteAllText(IO.Path.Combine(folder, $"{Me.Assembly.AssemblyName}.sln"), GetSolution(gens, False, Me.ProjectParentPath), New Text.UTF8Encoding(False))
			Catch ex As Exception
				Me.Validation.AddError(ex.Message) : Return
			End Try
		End Sub
		Private Sub WriteProjectFileEntry(archive As ZipArchive, entryValidation As DiamondValidation)
			Try
				' The entry name carries the ProjectParentPath prefix, so "..\" places the project
				' file one level up inside the archive.
				Dim entry As ZipArchiveEntry = archive.CreateEntry($"{ProjectParentPath}{CreateProjectFileName()}", CompressionLevel.Optimal)
				Using s As IO.Stream = entry.Open
					Using writer As New IO.StreamWriter(s)
						writer.Write(Me.Project.ToString)
						writer.Flush()
					End Using
				End Using
			Catch ex As Exception
				entryValidation.AddError(ex.Message) : Return
			End Try
		End Sub
		''' <summary>
		''' Any language other than C# or VB throws InvalidEnumArgumentException. WriteProject and
		''' WriteProjectFileEntry catch this and record it, but GetSolution and Write let it
		''' propagate.
		''' </summary>
		Friend Function CreateProjectFileName() As String
			Dim s As String = Assembly.AssemblyName
			Select Case Assembly.CompileLanguageTypeId
				Case CompileLanguageType.CSHARP
					s += ".csproj"
				Case CompileLanguageType.VBNET
					s += ".vbproj"
				Case Else
					Throw New ComponentModel.InvalidEnumArgumentException($"Language {Assembly.CompileLanguageTypeId} is not supported.")
			End Select
			Return s
		End Function

		''' <summary>
		''' Returns an empty string for a missing assembly or a blank name. The namespace defaults
		''' to the assembly's GetFriendlyName, and the whole stream is decoded as UTF-8; any load
		''' failure is rethrown as FileNotFoundException wrapping the original.
		''' </summary>
		Public Shared Function GetResourceString(a As Reflection.Assembly, name As String, Optional ns As String = Nothing) As String
			If a Is Nothing OrElse String.IsNullOrWhiteSpace(name) Then Return String.Empty
			If ns Is Nothing Then ns = a.GetFriendlyName
			Try
				Using s As IO.Stream = New EmbeddedFileProvider(a, ns).GetFileInfo(name).CreateReadStream
					Dim l As Integer = Convert.ToInt32(s.Length)
					Dim b() As Byte = New Byte(l - 1) {}
					s.Read(b, 0, l)
					Return System.Text.Encoding.UTF8.GetString(b, 0, l)
				End Using
			Catch ex As Exception
				Throw New IO.FileNotFoundException($"Unable To load embedded resource '{name}' from assembly {a.GetName.Name}.", ex)
			End Try
		End Function
		Private Shared Function GetTargetFramework() As String
			Dim entryAssembly As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
			Dim attr As Runtime.Versioning.TargetFrameworkAttribute = entryAssembly?.GetCustomAttribute(Of Runtime.Versioning.TargetFrameworkAttribute)()

			Dim tf As String = attr?.FrameworkName
			If tf Is Nothing Then tf = String.Empty

			' The version after "Version=v" is read whole. ".NETFramework,Version=v4.7.2" gives
			' "net472"; ".NETCoreApp,Version=v6.0" gives "net6.0" and ".NETCoreApp,Version=v3.1"
			' gives "netcoreapp3.1". A missing attribute or a non-digit falls back to net48.
			Dim v As String = If(tf.Contains("Version=v"), tf.Substring(tf.IndexOf("Version=v") + 9), String.Empty)
			If v.Length = 0 OrElse Not Char.IsDigit(v(0)) Then Return "net48"
			' Val reads the leading number, so "5.0" gives 5 and the result is "net5.0", while
			' "3.1" stays below 5 and keeps the netcoreapp prefix.
			If tf.StartsWith(".NETCoreApp") Then Return If(Val(v) < 5, "netcoreapp", "net") & v
			Return $"net{v.Replace(".", "")}"
		End Function
		Private Function GenerateProjectDocument() As XDocument
			Return New XDocument(BuildProjectContent)
		End Function
		''' <summary>
		''' Child order is base properties, the reference folder property, non-system references,
		''' system references, imports, and then the post-build copy target.
		''' </summary>
		Private Function BuildProjectContent() As XElement
			Dim project As New XElement("Project")
			project.SetAttributeValue("Sdk", "Microsoft.NET.Sdk")
			project.Add(Me.BuildBaseGroup())
			project.Add(Me.BuildReferenceFolder())
			project.Add(Me.BuildReferences())
			project.Add(Me.BuildSystemReferences())
			project.Add(Me.BuildImports())
			project.Add(BuildPostBuild())
			Return project
		End Function
		''' <summary>
		''' Copies the built dll or pdb into TargetReferenceFolder, the same folder the generated
		''' HintPath values point at, so other generated projects can reference the output.
		''' </summary>
		Private Shared Function BuildCopy(isDll As Boolean) As XElement
			Dim c As New XElement("Copy")
			c.SetAttributeValue("SourceFiles", $"$(TargetDir)$(TargetName).{(If(isDll, "dll", "pdb"))}")
			c.SetAttributeValue("DestinationFolder", "$(TargetReferenceFolder)")
			Return c
		End Function
		''' <summary>
		''' Runs after PostBuildEvent and copies both the dll and the pdb.
		''' </summary>
		Private Shared Function BuildPostBuild() As XElement
			Dim t As New XElement("Target")
			t.SetAttributeValue("Name", "PostBuild")
			t.SetAttributeValue("AfterTargets", "PostBuildEvent")
			t.Add(BuildCopy(True))
			t.Add(BuildCopy(False))
			Return t
		End Function
		Private Function BuildTargetReferenceFolder(is48 As Boolean) As XElement
			Dim f As New XElement("TargetReferenceFolder", ReferencePath)
			Return f
		End Function
		Private Function BuildReferenceFolder() As XElement
			Dim g As New XElement("PropertyGroup")
			g.Add(BuildTargetReferenceFolder(True))
			Return g
		End Function
		Private Function BuildBaseGroup() As XElement
			If String.IsNullOrWhiteSpace(Me.TargetFrameworks) Then
				Me.TargetFrameworks = GetTargetFramework()
			ElseIf Me.TargetFrameworks.StartsWith("v", StringComparison.OrdinalIgnoreCase) Then
				Me.TargetFrameworks = $"net{Me.TargetFrameworks.Substring(1).Replace(".", "")}"
			End If
			Dim g As New XElement("PropertyGroup")
			g.Add(New XElement("AssemblyName", Assembly.AssemblyName))
			g.Add(New XElement("RootNamespace", Assembly.AssemblyName))

			g.Add(New XElement("TargetFrameworks", Me.TargetFrameworks))
			g.Add(New XElement("Version", Assembly.VersionDescription))
			g.Add(New XElement("FileVersion", Assembly.VersionDescription))
			g.Add(New XElement("AssemblyVersion", "1.0.0.0"))

			g.Add(New XElement("Authors", "Ralrolor"))
			g.Add(New XElement("Company", "Ralrolor, LLC"))
			g.Add(New XElement("Product", "Diamond"))
			g.Add(New XElement("Description", $"{Assembly.AssemblyName} - Generated by Composer"))
			g.Add(New XElement("Copyright", $"Copyright © Ralrolor, LLC {Date.Now.Year}"))

			g.Add(New XElement("SignAssembly", False))
			g.Add(New XElement("LangVersion", "latest"))
			If IsCSharp Then
				g.Add(New XElement("NoWarn", "1701;1702;1591"))
			Else
				g.Add(New XElement("OptionStrict", "Off"))
				g.Add(New XElement("OptionExplicit", "Off"))
				g.Add(New XElement("OptionInfer", "On"))
			End If
			g.Add(New XElement("DocumentationFile", $"{Assembly.AssemblyName}.xml"))
			Return g
		End Function
		''' <summary>
		''' The prefix test is case-sensitive, so "System.Xml" counts as a system reference and
		''' "system.xml" does not.
		''' </summary>
		Private Shared Function IsSystemReference(reference As ProductExtensionReference) As Boolean
			Return reference.Name.StartsWith("Microsoft") OrElse reference.Name.StartsWith("System")
		End Function
		''' <summary>
		''' Adds the common objects reference to Assembly.References when it is absent, which
		''' changes the caller's assembly, and the name check keeps it from being added twice. Each
		''' non-system reference "Foo" gets HintPath "$(TargetReferenceFolder)Foo.dll".
		''' </summary>
		Private Function BuildReferences() As XElement
			Dim diamondCommonObjects As New ProductExtensionReference() With {.Name = "Diamond.Common.Objects", .StatusCodeId = 1}
			If Assembly.References.Find(Function(x) x.Name = diamondCommonObjects.Name) Is Nothing Then
				Assembly.References.Add(diamondCommonObjects)
			End If

			Dim r As New XElement("ItemGroup")
			For Each ref As ProductExtensionReference In Assembly.References.Where(Function(x) Not IsSystemReference(x))
				Dim item As New XElement("Reference")
				item.SetAttributeValue("Include", ref.Name)
				Dim hint As New XElement("HintPath", $"$(TargetReferenceFolder){ref.Name}.dll")
				item.Add(hint)
				r.Add(item)
			Next
			Return r
		End Function
		''' <summary>
		''' System references are included only under a condition matching the net48 target and get
		''' no HintPath.
		''' </summary>
		Private Function BuildSystemReferences() As XElement
			Dim r As New XElement("ItemGroup")
			r.SetAttributeValue("Condition", "'$(TargetFramework)' == 'net48'")

			For Each ref As ProductExtensionReference In Assembly.References.Where(Function(x) IsSystemReference(x))
				Dim item As New XElement("Reference")
				item.SetAttributeValue("Include", ref.Name)
				r.Add(item)
			Next
			Return r
		End Function

		''' <summary>
		''' Emits one Import item per import statement, using GetImport as the Include value.
		''' </summary>
		Private Function BuildImports() As XElement
			Dim r As New XElement("ItemGroup")
			For Each imp As ProductExtensionImport In Assembly.ImportStatements
				Dim item As New XElement("Import")
				item.SetAttributeValue("Include", imp.GetImport)
				r.Add(item)
			Next
			Return r
		End Function
		''' <summary>
		''' Container sources are grouped by file name, ignoring case, so two containers producing
		''' "Foo.vb" and "foo.vb" are concatenated in container order under the first name. Each
		''' resulting file is then formatted.
		''' </summary>
		Private Function GenerateContainers() As List(Of Generation.SourceCode)
			Dim d As New Dictionary(Of String, SourceCode)(StringComparer.OrdinalIgnoreCase)
			Dim containerGen As New ContainerSourceCodeGenerator(Me.Assembly, False)

			For Each container As ProductExtensionContainer In Assembly.Containers
				Dim s As SourceCode = containerGen.Generate(container)
				Dim src As SourceCode = Nothing
				If d.TryGetValue(s.FileName, src) Then
					d(s.FileName) = src.Concat(s)
				Else
					d.Add(s.FileName, s)
				End If
			Next

			Return d.Values.Select(Function(x) x.FormatSource).ToList()
		End Function
	End Class
End Namespace
