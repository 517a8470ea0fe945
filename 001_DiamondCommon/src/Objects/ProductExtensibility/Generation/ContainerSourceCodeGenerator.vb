' Turns a product extension container and its nested containers into one VB.NET or C# source file,
' returned as a SourceCode with a file name and text. Generate stores the container, filters the
' global imports, resets the indentation and builds the text as header, then body, then footer.
' The header raises CurrentIndention and the footer lowers it, so the body and attributes in
' between are indented one level inside the type, plus one more inside a namespace. Each nested
' container is rendered by its own sub-container generator and shifted by the parent's
' indentation. Only the top-level generator writes import sections, gathering local imports from
' the whole tree.
Imports System.ComponentModel
Imports System.Text
Imports Diamond.Common.Composer

Namespace Objects.ProductExtensibility.Generation
    ''' <summary>
    ''' This class is designed to build out the source code for the object model default format.
    ''' </summary>
    Public Class ContainerSourceCodeGenerator

        ''' <summary>
        ''' Filled only by a top-level generator. Generate removes entries that also appear in the
        ''' container's own imports, and that removal persists, so a later Generate call on the same
        ''' instance starts from the reduced list.
        ''' </summary>
        Private ReadOnly GlobalImportStatements As New List(Of ProductExtensionImport)

        ''' <summary>
        ''' Set at the start of each Generate call. Every Has* property and builder below reads it,
        ''' so none of them can run before Generate.
        ''' </summary>
        Private ExtensionContainer As ProductExtensionContainer
        Private ReadOnly Assembly As ProductExtensionAssembly
        Private ReadOnly ForSubContainer As Boolean

        ''' <summary>
        ''' Counts tab levels. It is 0 before the header, 1 for a body outside a namespace and 2 for
        ''' a body inside one; the footer lowers it by one before writing the closing lines.
        ''' </summary>
        Private CurrentIndention As Integer = 0

        Public Sub New(ByVal assembly As ProductExtensionAssembly, Optional ByVal isSubContainer As Boolean = False)
            Me.Assembly = assembly
            Me.ForSubContainer = isSubContainer

            ' Sub-container generators keep this list empty, and BuildImports also skips them,
            ' because the top-level file already writes every import collected from the whole
            ' container tree.
            If Not isSubContainer Then GlobalImportStatements.SafeAddRange(assembly.ImportStatements.Copy)


            ' Runs after Assembly is stored, so Language reads the real setting; an NA language
            ' makes the constructor throw.
            ValidateLanguage()
        End Sub

        Private ReadOnly Property Language() As Composer.Enums.ProductExtension.CompileLanguageType
            Get
                ' With no assembly, VB.NET is assumed.
                Return If(Assembly?.CompileLanguageTypeId, Composer.Enums.ProductExtension.CompileLanguageType.VBNET)
            End Get
        End Property

        Private ReadOnly Property IsCSharp() As Boolean
            Get
                Return Language = Composer.Enums.ProductExtension.CompileLanguageType.CSHARP
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property ContainerType() As ProductExtensionContainerType
            Get
                Return Me.ExtensionContainer.ContainerType
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property LocalImports() As IEnumerable(Of ProductExtensionImport)
            Get
                Return ExtensionContainer.ImportStatements
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasSubContainers() As Boolean
            Get
                Return ExtensionContainer.Containers.Count > 0
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasMethods() As Boolean
            Get
                Return ExtensionContainer.Methods.Count > 0
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasMembers() As Boolean
            Get
                Return ExtensionContainer.Members.Count > 0
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasAttributes() As Boolean
            Get
                Return ExtensionContainer.Attributes.Count > 0
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property InNamespace() As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(ExtensionContainer.ContainerNamespace)
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasBaseType() As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(ExtensionContainer.BaseType)
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasInterfaces() As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(ExtensionContainer.Interfaces)
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property HasModifiers() As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(ExtensionContainer.Modifiers)
            End Get
        End Property

        ''' <remarks>Strictly used for simplifying code.</remarks>
        Private ReadOnly Property IsEnum() As Boolean
            Get
                ' An enumeration is recognised only by its type description text. This changes
                ' member regions, the last-member comma, and the VB "As Integer" handling in the
                ' header.
                Return ContainerType.Description = "Enumeration"
            End Get
        End Property

        Public Function Generate(ByVal objectToGenerate As ProductExtensionContainer) As SourceCode
            Me.ExtensionContainer = objectToGenerate
            ' Must follow the assignment above, because the filter reads LocalImports from the new
            ' container.
            SetGlobalImportStatements()
            Me.CurrentIndention = 0

            ' Arguments are evaluated left to right: the file name first, then the content, whose
            ' header and footer move CurrentIndention up and down.
            Return New SourceCode(BuildFileName, BuildSourceContent, Me.Assembly)
        End Function

        Private Sub SetGlobalImportStatements()
            'If the global imports contain a local import, remove it from the folder. It prevents
            'duplication in many use cases.
            If GlobalImportStatements.SafeCount > 0 Then _
                GlobalImportStatements.RemoveAll(Function(x) LocalImports.Contains(x))
        End Sub

        ''' <summary>
        ''' The order is required: the header raises CurrentIndention for the body, and the footer
        ''' lowers it again to place the closing lines.
        ''' </summary>
        Private Function BuildSourceContent() As String
            Dim sb As New StringBuilder
            With sb
                .Append(BuildContainerHeader())
                .Append(BuildContainerBody())
                .Append(BuildContainerFooter())
            End With

            Return sb.ToString
        End Function

        ''' <summary>
        ''' Nested types come first, then members, then methods. Each step writes nothing when its
        ''' collection is empty.
        ''' </summary>
        Private Function BuildContainerBody() As String
            'Create the body builder.
            Dim bodyBuilder As New StringBuilder

            'Build out the sub folders if they exist.
            BuildSubContainers(bodyBuilder)

            'Build out the members if they exist.
            BuildMembers(bodyBuilder)

            'Build out the methods if they exist.
            BuildMethods(bodyBuilder)

            Return bodyBuilder.ToString
        End Function

        Private Sub AppendStartRegion(sb As StringBuilder, label As String)
            ' The label is wrapped in quotes and spaces, so "Methods" becomes #Region " Methods "
            ' in VB and #region " Methods " in C#.
            sb.AppendLine($"{If(IsCSharp, "#region", "#Region")} "" {label} """)
        End Sub

        Private Sub AppendEndRegion(sb As StringBuilder)
            sb.AppendLine($"{If(IsCSharp, "#endregion", "#End Region")}")
        End Sub

        Private Sub BuildSubContainers(ByRef bodyBuilder As StringBuilder)
            'Get the blocky sb.
            Dim blocky As New StringBuilder

            If HasSubContainers Then
                With blocky
                    .AppendLine()
                    AppendStartRegion(blocky, "Objects")
                    For Each container In ExtensionContainer.Containers
                        ' Marked as a sub-container, so the child writes no import sections. Its
                        ' imports were already gathered into the top-level file by CollectImports.
                        Dim generator As New ContainerSourceCodeGenerator(Me.Assembly, True)
                        Dim completedContainer As SourceCode = generator.Generate(container)
                        ' The child generator starts again from indentation 0, so its whole text
                        ' is shifted by this container's current level to nest inside the parent.
                        Dim line As String = completedContainer.GetContent.Indent(CurrentIndention)

                        .AppendLine(line)
                    Next container
                    AppendEndRegion(blocky)
                End With
            End If

            If blocky.Length > 0 Then
                bodyBuilder.Append(blocky)
            End If
        End Sub

        Private Sub BuildMethods(bodyBuilder As StringBuilder)
            'Get the blocky sb.
            Dim blocky As New StringBuilder

            If HasMethods Then
                With blocky
                    AppendStartRegion(blocky, "Methods")
                    .AppendLine()

                    For Each method In ExtensionContainer.Methods
                        If method.Attributes.SafeCount > 0 Then
                            .AppendLine(GenerateAttributes(method.Attributes))
                        End If

                        ' Method text is written as stored and only shifted. Unlike property
                        ' accessors, it is not parsed or completed.
                        .AppendLine(method.MethodContent.Indent(CurrentIndention))
                        .AppendLine() 'Just in case we forgot to add it at the end of the method being inserted.
                    Next method
                    AppendEndRegion(blocky)
                End With
            End If

            If blocky.Length > 0 Then
                bodyBuilder.AppendLine(blocky.ToString)
            End If
        End Sub

        ''' <summary>
        ''' Get method will address which type of keyword we are actually creating, ie Get or Set.
        ''' This is very important for C# considerations. In VB.net all properties have Get and Set
        ''' keywords. These keywords have no content for their definitions, just the arguments. In C#
        ''' Get keyword, if exists, cannot have arguments in its declaration and the Set keyword, if
        ''' exists, must contain an argument... Think value.
        ''' Although we are adding the arguments manually in C#, for C# sake, we are cleaning them up
        ''' if they were left.
        ''' </summary>
        ''' <param name="member"></param>
        ''' <param name="keyword"></param>
        ''' <returns></returns>
        Private Function GetMethod(ByVal member As ProductExtensionMember, ByVal keyword As String) As String
            ' Builds one property accessor block: the keyword, an optional VB argument list, the
            ' stored body indented one level, and a closing line. In VB, a stored set body "(v As
            ' Integer) x = v End Set" becomes "Set(v As Integer)", then an indented "x = v", then
            ' "End Set".
            Dim isSetMethod As Boolean = keyword = "Set"
            Dim rawMethod As String = If(isSetMethod, member.SetMethodContent, member.GetMethodContent).Trim
            Dim arguments As String = String.Empty
            Dim statement As String = keyword
            Dim closure As String = If(IsCSharp, "}", "End " & keyword)
            Dim openedBlock As Boolean = False

            ' The keyword is stripped ignoring case, so "get" and "GET" are removed just like
            ' "Get", but only as a whole word: "Setting = value" keeps its first word.
            If rawMethod.StartsWith(statement, StringComparison.OrdinalIgnoreCase) AndAlso (rawMethod.Length = statement.Length OrElse Not (Char.IsLetterOrDigit(rawMethod(statement.Length)) OrElse rawMethod(statement.Length) = "_"c)) Then
                'Remove first occurance of the statement in the start.
                rawMethod = rawMethod.Substring(statement.Length).Trim
            End If

            ' C# needs the keyword in lower case followed by its own "{" line. A "{" already at
            ' the start of the stored body is dropped so the brace is not doubled.
            If IsCSharp Then
                openedBlock = rawMethod.StartsWith("{")
                If openedBlock Then rawMethod = rawMethod.Substring(1).Trim
                statement = $"{statement.ToLowerInvariant}{Environment.NewLine}{{"
            End If

            If Not IsCSharp Then
                'Strip out the arguemnt(s) if applicable.
                If rawMethod.StartsWith("(") Then
                    Dim stack As New Stack(Of Integer)

                    For i As Integer = 0 To rawMethod.Length - 1
                        If rawMethod(i) = "(" Then
                            stack.Push(i)
                        End If

                        If rawMethod(i) = ")" Then
                            Dim index As Integer = stack.Pop

                            If Not stack.Any Then
                                ' For "(a As List(Of Integer)) x = a", the stack empties at the
                                ' final ")", so arguments is "(a As List(Of Integer))" and the
                                ' body is "x = a".
                                arguments = rawMethod.Substring(index, i - index + 1)
                                rawMethod = rawMethod.Substring(arguments.Length).Trim
                                arguments = arguments.Replace(vbTab, " ").Replace(Environment.NewLine, " ")
                                Exit For
                            End If
                        End If
                    Next i
                End If

                ' A VB Set with no stored arguments gets a parameter named value of the member's
                ' data type, e.g. "(value As String)".
                If String.IsNullOrWhiteSpace(arguments) AndAlso isSetMethod Then
                    arguments = $"(value As {member.DataType})"
                End If
            End If

            ' A closing "End Get", "End Set" or "}" already in the stored content is removed so it
            ' is not written twice. In C# the "}" goes only when the content also opened with "{".
            If (Not IsCSharp OrElse openedBlock) AndAlso rawMethod.EndsWith(closure, StringComparison.OrdinalIgnoreCase) Then
                ' Matching ignores case, so "END GET" is removed too. For C#, "{ return x; }"
                ' becomes "return x;" because the body also opened with "{".
                rawMethod = rawMethod.Substring(0, rawMethod.Length - closure.Length).Trim
            End If

            ' For C#, "{ return x; }" produces "get", then "{", the indented "return x;", and "}".
            Return $"{statement}{arguments}{Environment.NewLine}{rawMethod.Indent(1)}{Environment.NewLine}{closure}"
        End Function


        ''' <summary>
        ''' Writes each member's attributes and declaration, then explicit accessors for properties
        ''' that have get or set bodies.
        ''' </summary>
        Private Sub BuildMembers(bodyBuilder As StringBuilder)
            'Get the blocky sb.
            Dim blocky As New StringBuilder

            If HasMembers Then
                With blocky
                    If Not IsEnum Then
                        .AppendLine()
                        ' A "Members" region is added only for non-enum containers with more than
                        ' one member. A single member stays unwrapped.
                        If ExtensionContainer.Members.Count > 1 Then
                            AppendStartRegion(blocky, "Members")
                            .AppendLine()
                        End If
                    End If

                    For Each member In ExtensionContainer.Members
                        ' The modifier text decides the kind: any member whose modifiers contain
                        ' "property", in any case, is a property even inside an enum. Otherwise
                        ' enum members are Enum and the rest are Other.
                        Dim memberType As MemberType = If(member.Modifiers.ToLowerInvariant.Contains("property"), MemberType.Property, If(IsEnum, MemberType.Enum, MemberType.Other))

                        If member.Attributes.SafeCount > 0 Then
                            .AppendLine(GenerateAttributes(member.Attributes))
                        End If

                        Dim dec As String = member.BuildMember(memberType, Language).Indent(CurrentIndention)

                        ' The last member is found by reference against Members.Last. Only there
                        ' is the C# trailing comma trimmed, because C# enum values are comma
                        ' separated.
                        If IsEnum AndAlso member Is ExtensionContainer.Members.Last Then
                            'We are in C# Enum and need to remove the last comma if we are the last member.
                            If IsCSharp AndAlso dec.EndsWith(",") Then dec = dec.Substring(0, dec.Length - 1)
                            ' No newline is written here. The enclosing AppendLine into
                            ' bodyBuilder ends the final enum line.
                            .Append(dec)
                        Else
                            .AppendLine(dec)
                        End If

                        If memberType = MemberType.Property Then
                            Dim canGet As Boolean = Not String.IsNullOrWhiteSpace(member.GetMethodContent)
                            ' A "readonly" modifier suppresses the setter even when set content is
                            ' stored.
                            Dim canSet As Boolean = Not member.Modifiers.ToLowerInvariant.Contains("readonly") AndAlso Not String.IsNullOrWhiteSpace(member.SetMethodContent)

                            ' When neither accessor has content, nothing follows the declaration,
                            ' so the property is only what BuildMember produced.
                            If canGet OrElse canSet Then
                                If IsCSharp Then .AppendLine("{".Indent(CurrentIndention))

                                If canGet Then .AppendLine(GetMethod(member, "Get").Indent(CurrentIndention + 1))
                                If canSet Then .AppendLine(GetMethod(member, "Set").Indent(CurrentIndention + 1))

                                ' The closer sits at the declaration's indentation, while the
                                ' accessors are one level deeper.
                                .AppendLine((If(IsCSharp, "}", "End Property")).Indent(CurrentIndention))
                            End If
                        End If
                    Next member

                    ' The region end mirrors the start: non-enum containers with more than one
                    ' member.
                    If Not IsEnum AndAlso ExtensionContainer.Members.Count > 1 Then
                        .AppendLine()
                        AppendEndRegion(blocky)
                    End If
                End With
            End If

            If blocky.Length > 0 Then
                bodyBuilder.AppendLine(blocky.ToString)
            End If
        End Sub

        Private Function BuildContainerFooter() As String
            Dim footer As String = String.Empty

            Select Case Language

                Case Composer.Enums.ProductExtension.CompileLanguageType.CSHARP
                    footer = BuildCSharpFooter()
                Case Composer.Enums.ProductExtension.CompileLanguageType.VBNET
                    footer = BuildVBFooter()
            End Select

            Return footer
        End Function

        Private Function BuildVBFooter() As String
            Dim sb As New StringBuilder

            With sb
                Dim line As String = String.Empty

                ' A property container with no methods is a single-line declaration, and a
                ' delegate is a single statement, so neither gets an End line. A class, for
                ' example, gets "End Class".
                If ContainerType.Description <> "Property" OrElse HasMethods Then
                    If ContainerType.Description <> "Delegate" Then
                        line = $"End {ContainerType.VBKeyword}"
                    End If
                End If

                ' This undoes only the header's type-level raise, so inside a namespace the closer
                ' lands at level 1. The namespace raise is cleared by the reset in Generate.
                CurrentIndention -= 1 'Remove the associated indention so we can add it here.

                If InNamespace Then
                    .AppendLine(line.Indent(CurrentIndention))
                    ' The closing namespace line has no trailing newline.
                    .Append("End Namespace")
                Else
                    ' Even when line is empty, AppendLine ends the single-line property
                    ' declaration that the VB header left without a newline.
                    .AppendLine(line)
                End If

            End With

            Return sb.ToString
        End Function

        Private Function BuildCSharpFooter() As String
            Dim sb As New StringBuilder

            With sb

                CurrentIndention -= 1

                ' A C# delegate is written in the header as one statement ending in ";", so it
                ' gets no closing brace.
                If ContainerType.Description <> "Delegate" Then .AppendLine("}".Indent(CurrentIndention))

                'Add namespace if applicable.
                If InNamespace Then
                    ' This closes the namespace brace that the C# header opened, at column zero.
                    .AppendLine("}")
                End If
            End With

            Return sb.ToString
        End Function

        Private Function BuildFileName() As String
            Dim returnValue As String

            ' A stored file name wins over the container name. Name "Rater" with C# gives
            ' "Rater.cs"; with VB it gives "Rater.vb".
            If Not String.IsNullOrWhiteSpace(ExtensionContainer.FileName) Then
                returnValue = ExtensionContainer.FileName
            Else
                returnValue = ExtensionContainer.Name
            End If

            Select Case Language

                Case Composer.Enums.ProductExtension.CompileLanguageType.CSHARP
                    returnValue &= ".cs"
                Case Composer.Enums.ProductExtension.CompileLanguageType.VBNET
                    returnValue &= ".vb"
            End Select

            Return returnValue
        End Function

        Private Function BuildContainerHeader() As String
            Dim header As String = String.Empty

            Select Case Language

                Case Composer.Enums.ProductExtension.CompileLanguageType.CSHARP
                    header = BuildCSharpHeader()
                Case Composer.Enums.ProductExtension.CompileLanguageType.VBNET
                    header = BuildVBHeader()
            End Select

            ' Raised after the language header, so the members and methods of the body sit one
            ' level inside the type.
            CurrentIndention += 1

            Return header
        End Function

        Private Sub BuildImports(ByVal sb As StringBuilder, ByVal imps As IEnumerable(Of ProductExtensionImport), ByVal name As String)
            ' An empty or absent list writes no region at all.
            If imps.SafeCount = 0 Then Exit Sub

            AppendStartRegion(sb, $"{name} Imports")

            For Each imp In imps
                sb.Append(If(IsCSharp, "using ", "Imports "))
                ' Import text is written as GetImport returns it: "using X;" in C# and "Imports X"
                ' in VB.
                sb.AppendLine(imp.GetImport & If(IsCSharp, ";", String.Empty))
            Next imp

            AppendEndRegion(sb)
            sb.AppendLine()
        End Sub

        Private Sub BuildImports(ByVal sb As StringBuilder)
            ' Nested generators skip this, so their output carries no import lines when it is
            ' pasted into the parent.
            If ForSubContainer Then Exit Sub
            BuildImports(sb, GlobalImportStatements, "Global")
            Dim localImps As New List(Of ProductExtensionImport)
            ' Local imports are gathered from this container and every descendant. Entries are
            ' skipped if already collected or present in the global list, so each import appears
            ' in at most one section.
            CollectImports(ExtensionContainer, localImps)
            BuildImports(sb, localImps, "Local")
        End Sub

        Private Sub CollectImports(ByVal container As ProductExtensionContainer, ByVal target As List(Of ProductExtensionImport))
            If container.ImportStatements IsNot Nothing Then
                For Each imp In container.ImportStatements
                    If Not target.Contains(imp) AndAlso Not GlobalImportStatements.Contains(imp) Then target.Add(imp)
                Next imp
            End If

            For Each child In container.Containers
                CollectImports(child, target)
            Next child
        End Sub

        Private Function BuildCSharpHeader() As String
            Dim fullHeader As New StringBuilder
            Dim header As New StringBuilder
            ' For a property container, BaseType holds the property's type rather than a base
            ' class.
            Dim isProperty As Boolean = ContainerType.Description = "Property"

            BuildImports(header)

            With header
                If InNamespace Then
                    .Append("namespace ")
                    .AppendLine(ExtensionContainer.ContainerNamespace)
                    .AppendLine("{")
                    ' The namespace brace adds an indentation level that the type declaration
                    ' below is shifted by.
                    CurrentIndention += 1
                End If
            End With

            With fullHeader
                If HasAttributes Then .AppendLine(GenerateAttributes(ExtensionContainer.Attributes))
                ' C# modifiers are lowered, so "Public Static" becomes "public static".
                If HasModifiers Then .Append(ExtensionContainer.Modifiers.Trim.ToLowerInvariant & " ")

                .Append(ContainerType.CSKeyword & " ")

                ' A delegate is emitted as "keyword DataType Name;" with no body.
                ' BuildCSharpFooter matches this by omitting the brace.
                If ContainerType.Description = "Delegate" Then
                    'The delagate will not have brackets.
                    .Append(ExtensionContainer.DataType & " ")
                    .AppendLine(ExtensionContainer.Name & ";")
                Else
                    If isProperty Then .Append(ExtensionContainer.BaseType & " ")
                    .Append(ExtensionContainer.Name)

                    If Not isProperty Then
                        ' For a class named "Foo" with base "Bar" and interfaces "IBaz", the line
                        ' becomes "Foo : Bar, IBaz".
                        If HasInterfaces OrElse HasBaseType Then
                            .Append(" : ")
                        End If

                        If HasBaseType Then
                            .Append(ExtensionContainer.BaseType)

                            If HasInterfaces Then .Append(", ")
                        End If

                        If Not isProperty Then If HasInterfaces Then .Append(ExtensionContainer.Interfaces)
                    End If

                    .AppendLine() 'Line closing above line if applicable.
                    .AppendLine("{")

                    ' A property container with no methods becomes an auto-property. The closing
                    ' "}" comes from BuildCSharpFooter. The whole declaration is then shifted by
                    ' CurrentIndention, and the tabs left at the very end are trimmed.
                    If isProperty AndAlso Not HasMethods Then .AppendLine("get; set;".Indent(1))
                End If
            End With

            'Call the indent method against the body.
            Return String.Concat(header.ToString, fullHeader.ToString.Indent(CurrentIndention).TrimEnd(CChar(vbTab)))
        End Function

        Private Function BuildVBHeader() As String
            Dim fullHeader As New StringBuilder
            Dim header As New StringBuilder

            ' Sub-container generators return at once from this call, so only a top-level file
            ' begins with import regions.
            BuildImports(header)

            With header
                If InNamespace Then
                    .Append("Namespace ")
                    .AppendLine(ExtensionContainer.ContainerNamespace)
                    ' The namespace adds a level, so the type declaration is shifted by one tab.
                    CurrentIndention += 1
                End If
            End With

            With fullHeader
                If HasAttributes Then .AppendLine(GenerateAttributes(ExtensionContainer.Attributes))
                ' VB modifiers are title-cased before the keyword, with a trailing space.
                If HasModifiers Then .Append($"{ExtensionContainer.Modifiers.ToTitleCase} ")
                If ContainerType.Description <> "Delegate" Then .Append($"{ContainerType.VBKeyword} ") 'VB should use VBKeyword. It is what the customer sees.

                .Append(ExtensionContainer.Name)

                If Not String.IsNullOrWhiteSpace(ExtensionContainer.DataType) Then
                    .Append(" As ")
                    .Append(ExtensionContainer.DataType)
                End If

                ' An enum whose BaseType is "integer", in any case, gets no As clause; any other
                ' base type is written.
                If HasBaseType AndAlso (Not IsEnum OrElse ExtensionContainer.BaseType.ToLowerInvariant <> "integer") Then
                    ' For enumerations and properties the base type becomes the "As" type, e.g.
                    ' "Public Enum Color As Byte".
                    If ContainerType.Description = "Enumeration" OrElse ContainerType.Description = "Property" Then
                        'Property will be initially used for return types.
                        .Append(" As ")
                        .Append(ExtensionContainer.BaseType)
                    Else
                        'Iherit is the classic.
                        .AppendLine()
                        ' A class or interface base goes on its own tab-indented "Inherits" line.
                        ' When the whole header is indented later, that line stays one level
                        ' deeper than the declaration.
                        .Append(CChar(vbTab))
                        .Append("Inherits ")
                        .Append(ExtensionContainer.BaseType)
                    End If
                End If

                If HasInterfaces Then
                    .AppendLine()
                    .Append(CChar(vbTab))
                    .Append("Implements ")
                    .Append(ExtensionContainer.Interfaces)
                End If

                ' Property containers without methods stay open on one line. The footer's
                ' AppendLine ends it.
                If ContainerType.Description <> "Property" OrElse HasMethods Then
                    .AppendLine()
                End If
            End With

            'Call the indent method against the body.
            Return String.Concat(header.ToString, fullHeader.ToString.Indent(CurrentIndention).TrimEnd(CChar(vbTab)))
        End Function

        Private Function GenerateAttributes(productExtensionAttributes As InsCollection(Of ProductExtensionAttribute)) As String
            ' The string starts with one tab per current level. Because tabs count as whitespace,
            ' the first attribute still sees a blank string and opens with "[" or "<".
            Dim attributesString As String = New String(CChar(vbTab), CurrentIndention)

            For Each attribute In productExtensionAttributes
                Dim parametersString As String = String.Empty

                ' Values are written in ProductExtensionAttributeValueId order. Named values get
                ' "=" in C# and ":=" in VB, and unnamed values are positional.
                For Each value In attribute.Values.OrderBy(Function(x) x.ProductExtensionAttributeValueId)
                    If Not String.IsNullOrEmpty(parametersString) Then parametersString += ", "
                    If Not String.IsNullOrWhiteSpace(value.PropertyName) Then parametersString += value.PropertyName & If(IsCSharp, "=", ":=")
                    parametersString += value.PropertyValue
                Next

                If String.IsNullOrWhiteSpace(attributesString) Then
                    attributesString += If(IsCSharp, "[", "<")
                Else
                    attributesString += ", "
                End If

                ' All attributes share one bracket, so two of them in VB at level 1 give a tab
                ' then "<Serializable(), Category(Name:="A")>".
                attributesString += attribute.Name & "(" & parametersString & ")"
            Next

            ' An empty collection returns only the indentation tabs, with no brackets.
            If Not String.IsNullOrWhiteSpace(attributesString) Then
                attributesString += If(IsCSharp, "]", ">") 'If applicable.
            End If

            Return attributesString
        End Function

        Private Sub ValidateLanguage()
            ' NA is rejected here, so the language Select Case blocks elsewhere only ever see
            ' CSHARP or VBNET.
            If Language = Composer.Enums.ProductExtension.CompileLanguageType.NA Then Throw New InvalidEnumArgumentException("This class is not supported by the source generator.")
        End Sub

    End Class

End Namespace
