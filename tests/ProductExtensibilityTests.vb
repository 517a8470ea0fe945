Imports System.IO
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Enums.ProductExtension
Imports Diamond.Common.Objects.ProductExtensibility

Public Class ProductExtensibilityTests

    ''' <summary>A definition of one class with one method, as the composer stores it.</summary>
    Private Shared Function Definition(name As String, methodContent As String) As ProductExtensionAssembly
        ' The name given here becomes the definition's identity: the compile-error text, the
        ' assembly attribute, the file name Load looks for and the folder inside the exported
        ' archive all carry it, as the tests below check.
        Dim pe As New ProductExtensionAssembly With {.AssemblyName = name, .CompileLanguageTypeId = CompileLanguageType.VBNET}
        ' These five are the only references the generated code gets, so a method body that uses
        ' types from any other assembly needs its reference added to this list.
        For Each reference In {"mscorlib", "System", "System.Core", "Microsoft.VisualBasic", "Diamond.Common.Objects"}
            pe.References.Add(New ProductExtensionReference With {.Name = reference})
        Next
        ' The helpers and tests find the generated type by the name Greeter, so renaming it here
        ' breaks every lookup through Single.
        Dim greeter As New ProductExtensionContainer With {
            .Name = "Greeter", .Modifiers = "Public",
            .ContainerType = New ProductExtensionContainerType With {.Description = "Class", .VBKeyword = "Class", .CSKeyword = "class"}}
        ' The method content is passed as a complete declaration, with its signature and End line,
        ' not just a body.
        greeter.Methods.Add(New ProductExtensionMethod With {.MethodContent = methodContent})
        pe.Containers.Add(greeter)
        Return pe
    End Function

    ''' <summary>
    ''' The doubled quotes put a string literal into the generated source, and vbCrLf splits it into
    ''' three source lines, so Greet("Ann") returns "Hello Ann".
    ''' </summary>
    Private Const GreetMethod As String = "Public Function Greet(who As String) As String" & vbCrLf & "    Return ""Hello "" & who" & vbCrLf & "End Function"

    Private Shared Function Greet(compiled As Diamond.Common.Objects.CompiledAssembly, who As String) As Object
        ' Single fails the test if the compiled assembly holds no Greeter type or more than one.
        Dim t As Type = compiled.Assembly.GetTypes().Single(Function(x) x.Name = "Greeter")
        ' Greet is an instance method, so a new instance is made through the parameterless
        ' constructor, and the argument array must match its one String parameter.
        Return t.GetMethod("Greet").Invoke(Activator.CreateInstance(t), {who})
    End Function

    <Fact>
    Public Sub CompileBuildsLoadsAndRunsTheDefinition()
        Dim compiled = Definition("GreetingExtension", GreetMethod).Compile()
        Assert.Equal("Hello Ann", Greet(compiled, "Ann"))
        ' Compile marks the assembly with an attribute that carries the definition's name, and
        ' this reads it back.
        Assert.Equal("GreetingExtension", ProductExtensionAssembly.GetCompiledAssemblyAttribute(compiled.Assembly).AssemblyName)
    End Sub

    <Fact>
    Public Sub ACompileErrorIsReportedWithItsSourceLine()
        ' The body refers to an undeclared name, so compilation fails before anything can be
        ' loaded.
        Dim broken = Definition("BrokenExtension", "Public Function Greet() As String" & vbCrLf & "    Return Undefined.Value" & vbCrLf & "End Function")
        ' Assert.Throws requires exactly InvalidOperationException; a subclass would fail the
        ' test.
        Dim ex = Assert.Throws(Of InvalidOperationException)(Sub() broken.Compile())
        Assert.Contains("BrokenExtension compile errors", ex.Message)
        ' The formatted diagnostic names the generated line that failed.
        Assert.Contains("'Undefined' is not declared", ex.Message)
        Assert.Contains("-> @(5): 'Return Undefined.Value'", ex.Message)
    End Sub

    ' A property body whose first word starts with the letters of its Get or Set keyword keeps that word.
    <Fact>
    Public Sub APropertyBodyStartingWithItsKeywordLettersKeepsThatWord()
        Dim pe = Definition("SettingExtension", GreetMethod)
        ' A private String field named Setting gives the property a backing store.
        pe.Containers(0).Members.Add(New ProductExtensionMember With {.Name = "Setting", .Modifiers = "Private", .DataType = "String"})
        ' The set body begins with "Setting", whose first three letters spell Set; the round trip
        ' below passes only if that word reaches the generated setter whole.
        pe.Containers(0).Members.Add(New ProductExtensionMember With {
            .Name = "Value", .Modifiers = "Public Property", .DataType = "String",
            .GetMethodContent = "Return Setting", .SetMethodContent = "Setting = value"})
        Dim t As Type = pe.Compile().Assembly.GetTypes().Single(Function(x) x.Name = "Greeter")
        Dim greeter = Activator.CreateInstance(t)
        ' Setting and then reading through reflection runs both generated accessors.
        t.GetProperty("Value").SetValue(greeter, "kept")
        Assert.Equal("kept", t.GetProperty("Value").GetValue(greeter))
    End Sub

    <Fact>
    Public Sub LoadByNameCompilesTheDefinitionTheUtilityAssemblyHandsOn()
        ' The stand-in reads "<name>.xml" from the folder in the test configuration's appSettings.
        Dim folder = Path.GetFullPath(System.Configuration.ConfigurationManager.AppSettings(Diamond.Business.Utility.ProductExtensionStore.FolderSetting))
        ' CreateDirectory does nothing if the folder already exists.
        Directory.CreateDirectory(folder)
        ' The program loads its utility assemblies before it asks for a definition.
        Assert.NotNull(GetType(Diamond.Business.Utility.ProductExtensionStore).Assembly)
        Using stream = File.Create(Path.Combine(folder, "StoredExtension.xml"))
            ' The definition is written with DataContractSerializer, and File.Create overwrites a
            ' file left by an earlier run.
            Call New DataContractSerializer(GetType(ProductExtensionAssembly)).WriteObject(stream, Definition("StoredExtension", GreetMethod))
        End Using
        ' Load reads the stored definition by name, compiles it and hands back a CompiledAssembly
        ' that runs like one from Compile.
        Assert.Equal("Hello Bo", Greet(ProductExtensionAssembly.Load("StoredExtension"), "Bo"))
        ' A name with no stored file gives Nothing rather than an exception.
        Assert.Null(ProductExtensionAssembly.Load("NoSuchExtension"))
    End Sub

    <Fact>
    Public Sub ExportZipsTheProjectWithItsSources()
        Dim validation As New Diamond.Common.Objects.DiamondValidation
        ' The arguments are the reference folder, the target framework as "v4.8", and a validation
        ' object that collects problems instead of throwing.
        Dim zip = Definition("ExportedExtension", GreetMethod).Export({"/refs"}, "v4.8", validation)
        Using archive As New IO.Compression.ZipArchive(New MemoryStream(zip))
            Dim names = archive.Entries.Select(Function(e) e.FullName).ToList()
            ' Every entry sits under a folder named after the assembly; the container's source
            ' file takes the container's name.
            Assert.Contains("ExportedExtension/ExportedExtension.vbproj", names)
            Assert.Contains("ExportedExtension/Greeter.vb", names)
            Assert.Contains("ExportedExtension/My.vb", names)
            Using reader As New StreamReader(archive.GetEntry("ExportedExtension/ExportedExtension.vbproj").Open())
                Dim project = XDocument.Parse(reader.ReadToEnd())
                ' "v4.8" becomes the short moniker net48 in the project file.
                Assert.Equal("net48", project.Descendants("TargetFrameworks").Single().Value)
                ' A trailing backslash is appended to the reference folder.
                Assert.Equal("/refs\", project.Descendants("TargetReferenceFolder").Single().Value)
            End Using
        End Using
        ' A valid definition leaves no validation items.
        Assert.False(validation.HasAnyItems)
    End Sub

End Class
