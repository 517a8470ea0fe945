Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Text.RegularExpressions
Imports Diamond.Common.Composer.Objects

Namespace Objects.Web

    ''' <summary>
    ''' A configurable control of a web tab: its type (AssemblyNamespace and Title), its attributes,
    ''' its child controls, the Register directives its markup needs and the workflows nested in it.
    ''' Controls whose AssemblyNamespace is blank are plain markup tags such as div or td.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     KnownType(GetType(WebAttribute)), KnownType(GetType(WebRegister)), KnownType(GetType(WebWorkflow))>
    Public Class WebControl
        Inherits ComponentBase

#Region "Shared values"

        ''' <summary>
        ''' Tags written without a closing tag in markup, e.g. &lt;br /&gt;.
        ''' </summary>
        Public Shared ReadOnly StandaloneHtmlTags As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "area", "base", "br", "col", "embed", "hr", "img", "input", "link", "meta", "param", "source", "track", "wbr"}

        ''' <summary>
        ''' Plain tags that the layout XML writes as elements of their own, with their children
        ''' nested inside.
        ''' </summary>
        Public Shared ReadOnly XmlTagsWithSubelements As String() = {"table", "div", "span", "a", "fieldset", "p", "ul", "ol", "li"}

        ''' <summary>
        ''' Layout elements that never take a row (R) or column (C) position.
        ''' </summary>
        Public Shared ReadOnly XmlTagsWithNoRowOrColumn As String() = {"Columns", "Layout", "Register"}

        Public Const XmlHeader As String = "<?xml version='1.0' encoding='utf-8' ?>"

        ''' <summary>
        ''' Attributes that configure how the control is loaded rather than how it renders.
        ''' </summary>
        Private Shared ReadOnly ConfigAttributeNames As String() = {"ConfigName", "WebControlReference", "UseDefaultConstructor", "IgnoredControls"}

        ''' <summary>
        ''' Attributes that the control's own properties hold; they are never rendered into markup.
        ''' </summary>
        Private Shared ReadOnly InternalAttributeNames As String() = {"ConfigName", "WebControlReference", "UseDefaultConstructor", "WebControlId", "Title", "AssemblyNamespace", "Language"}

        Public Shared ReadOnly Property AspWebRegister As WebRegister
            Get
                Return New WebRegister("System.Web", "System.Web.UI.WebControls", "asp")
            End Get
        End Property

        Public Shared ReadOnly Property AspExtensionsWebRegister As WebRegister
            Get
                Return New WebRegister("System.Web.Extensions", "System.Web.UI", "asp")
            End Get
        End Property

#End Region

#Region "Fields"

        <DataMember(Name:="WebControlId", EmitDefaultValue:=False)> Protected m_WebControlId As Integer
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)> Protected m_CheckInNum As Integer
        <DataMember(Name:="WebControlReference", EmitDefaultValue:=False)> Protected m_WebControlReference As String
        <DataMember(Name:="ConfigName", EmitDefaultValue:=False)> Protected m_ConfigName As String
        <DataMember(Name:="Title", EmitDefaultValue:=False)> Protected m_Title As String = String.Empty
        <DataMember(Name:="AssemblyNamespace", EmitDefaultValue:=False)> Protected m_AssemblyNamespace As String = String.Empty
        <DataMember(Name:="Language", EmitDefaultValue:=False)> Protected m_Language As String
        <DataMember(Name:="UseDefaultConstructor", EmitDefaultValue:=False)> Protected m_UseDefaultConstructor As Boolean
        <DataMember(Name:="NeedPreload", EmitDefaultValue:=False)> Protected m_NeedPreload As Boolean
        <DataMember(Name:="IsOverridden", EmitDefaultValue:=False)> Protected m_IsOverridden As Boolean
        <DataMember(Name:="NodeText", EmitDefaultValue:=False)> Protected m_NodeText As String
        <DataMember(Name:="Layout", EmitDefaultValue:=False)> Protected m_Layout As String
        <DataMember(Name:="PendingLayout", EmitDefaultValue:=False)> Protected m_PendingLayout As String
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)> Protected m_Attributes As WebAttributeDictionary
        <DataMember(Name:="ChildWebControls", EmitDefaultValue:=False)> Protected m_ChildWebControls As WebControlList
        <DataMember(Name:="WebRegisters", EmitDefaultValue:=False)> Protected m_WebRegisters As InsCollection(Of WebRegister)
        <DataMember(Name:="WebWorkflows", EmitDefaultValue:=False)> Protected m_WebWorkflows As InsCollection(Of WebWorkflow)
        <DataMember(Name:="BaseWebControl", EmitDefaultValue:=False)> Protected m_BaseWebControl As WebControl
        <NonSerialized()> Private m_ServerControls As List(Of System.Web.UI.Control)

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

        Public Sub New(assemblyNamespace As String, title As String)
            Me.New(assemblyNamespace, title, Nothing)
        End Sub

        Public Sub New(assemblyNamespace As String, title As String, language As String)
            m_AssemblyNamespace = If(assemblyNamespace, String.Empty)
            m_Title = If(title, String.Empty)
            m_Language = language
        End Sub

#End Region

#Region "Properties"

        Public Overrides Property ComponentId As Integer
            Get
                Return WebControlId
            End Get
            Set(value As Integer)
                WebControlId = value
            End Set
        End Property

        Public Overrides Property CheckInNum As Integer
            Get
                Return m_CheckInNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckInNum, value, "CheckInNum", True)
            End Set
        End Property

        Public Property WebControlId As Integer
            Get
                Return m_WebControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WebControlId, value, "WebControlId", True)
            End Set
        End Property

        Public Property WebControlReference As String
            Get
                Return m_WebControlReference
            End Get
            Set(value As String)
                SetFieldValue(m_WebControlReference, value, "WebControlReference", True)
            End Set
        End Property

        Public Property ConfigName As String
            Get
                Return m_ConfigName
            End Get
            Set(value As String)
                SetFieldValue(m_ConfigName, value, "ConfigName", True)
            End Set
        End Property

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(value As String)
                SetFieldValue(m_Title, If(value, String.Empty), "Title", True)
            End Set
        End Property

        Public Property AssemblyNamespace As String
            Get
                Return m_AssemblyNamespace
            End Get
            Set(value As String)
                SetFieldValue(m_AssemblyNamespace, If(value, String.Empty), "AssemblyNamespace", True)
            End Set
        End Property

        Public Property Language As String
            Get
                Return m_Language
            End Get
            Set(value As String)
                SetFieldValue(m_Language, value, "Language", True)
            End Set
        End Property

        Public Property UseDefaultConstructor As Boolean
            Get
                Return m_UseDefaultConstructor
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseDefaultConstructor, value, "UseDefaultConstructor", True)
            End Set
        End Property

        ''' <summary>
        ''' Set on every control loaded from configuration XML, so the web tier loads it before use.
        ''' </summary>
        Public Property NeedPreload As Boolean
            Get
                Return m_NeedPreload
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NeedPreload, value, "NeedPreload", False)
            End Set
        End Property

        ''' <summary>
        ''' True when the control replaces another (its BaseWebControl, or the base class of its
        ''' type).
        ''' </summary>
        Public Property IsOverridden As Boolean
            Get
                Return m_IsOverridden OrElse m_BaseWebControl IsNot Nothing
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOverridden, value, "IsOverridden", True)
            End Set
        End Property

        Public Property BaseWebControl As WebControl
            Get
                Return m_BaseWebControl
            End Get
            Set(value As WebControl)
                SetFieldValue(m_BaseWebControl, value, "BaseWebControl", True)
            End Set
        End Property

        ''' <summary>
        ''' The text inside a plain tag, e.g. "Name" in &lt;b&gt;Name&lt;/b&gt;.
        ''' </summary>
        Public Property NodeText As String
            Get
                Return m_NodeText
            End Get
            Set(value As String)
                SetFieldValue(m_NodeText, value, "NodeText", True)
            End Set
        End Property

        ''' <summary>
        ''' The layout XML last built by BuildConfigXml.
        ''' </summary>
        Public Property PendingLayout As String
            Get
                Return m_PendingLayout
            End Get
            Set(value As String)
                SetFieldValue(m_PendingLayout, value, "PendingLayout", False)
            End Set
        End Property

        ''' <summary>
        ''' The Layout element loaded with the control, or Nothing.
        ''' </summary>
        Public ReadOnly Property Layout As XElement
            Get
                If String.IsNullOrWhiteSpace(m_Layout) Then Return Nothing
                Return XElement.Parse(m_Layout)
            End Get
        End Property

        Public ReadOnly Property HasLayout As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(m_Layout)
            End Get
        End Property

        Public Property Attributes As WebAttributeDictionary
            Get
                If m_Attributes Is Nothing Then m_Attributes = New WebAttributeDictionary
                Return m_Attributes
            End Get
            Set(value As WebAttributeDictionary)
                SetFieldValue(m_Attributes, value, "Attributes", False)
            End Set
        End Property

        Public Property ChildWebControls As WebControlList
            Get
                If m_ChildWebControls Is Nothing Then m_ChildWebControls = New WebControlList
                Return m_ChildWebControls
            End Get
            Set(value As WebControlList)
                SetFieldValue(m_ChildWebControls, value, "ChildWebControls", False)
            End Set
        End Property

        Public Property WebRegisters As InsCollection(Of WebRegister)
            Get
                If m_WebRegisters Is Nothing Then m_WebRegisters = New InsCollection(Of WebRegister)
                Return m_WebRegisters
            End Get
            Set(value As InsCollection(Of WebRegister))
                SetFieldValue(m_WebRegisters, value, "WebRegisters", False)
            End Set
        End Property

        Public Property WebWorkflows As InsCollection(Of WebWorkflow)
            Get
                If m_WebWorkflows Is Nothing Then m_WebWorkflows = New InsCollection(Of WebWorkflow)
                Return m_WebWorkflows
            End Get
            Set(value As InsCollection(Of WebWorkflow))
                SetFieldValue(m_WebWorkflows, value, "WebWorkflows", False)
            End Set
        End Property

        ''' <summary>
        ''' The run-time controls built from this configuration by the web tier; never serialized.
        ''' </summary>
        Public ReadOnly Property ServerControls As List(Of System.Web.UI.Control)
            Get
                If m_ServerControls Is Nothing Then m_ServerControls = New List(Of System.Web.UI.Control)
                Return m_ServerControls
            End Get
        End Property

        ''' <summary>
        ''' The ids named in the comma-separated IgnoredControls attribute.
        ''' </summary>
        Public ReadOnly Property IgnoredControls As IEnumerable(Of String)
            Get
                Dim value As String = Attributes.GetAttributeValue("IgnoredControls", Nothing)
                Return value.Split(","c).Select(Function(s) s.Trim()).Where(Function(s) s.Length > 0).ToList()
            End Get
        End Property

        Public ReadOnly Property HasIgnoredControls As Boolean
            Get
                Return IgnoredControls.Any()
            End Get
        End Property

        Public ReadOnly Property HasConfigName As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(m_ConfigName)
            End Get
        End Property

        ''' <summary>
        ''' The title without any tag prefix, e.g. "Label" for "asp:Label".
        ''' </summary>
        Public ReadOnly Property BaseTitle As String
            Get
                Dim value As String = If(m_Title, String.Empty)
                Return value.Substring(value.LastIndexOf(":"c) + 1)
            End Get
        End Property

        Public ReadOnly Property HasOneChildWebControl As Boolean
            Get
                Return ChildWebControls.Count = 1
            End Get
        End Property

        ''' <summary>
        ''' A control that names a namespace and is marked runat="server" is written in the layout
        ''' as a Control element.
        ''' </summary>
        Public ReadOnly Property IsServerControl As Boolean
            Get
                Return HasAssemblyNamespace() AndAlso Attributes.HasAttributeValue("runat", "server")
            End Get
        End Property

        ''' <summary>
        ''' The name of the embedded markup resource of a user control, e.g.
        ''' "Site.Controls.Address.ascx".
        ''' </summary>
        Public ReadOnly Property ResourceName As String
            Get
                Return String.Format("{0}.{1}.ascx", m_AssemblyNamespace, BaseTitle)
            End Get
        End Property

        ''' <summary>
        ''' The assembly the control's type lives in: the one its register names, else one named
        ''' like its namespace. Nothing when that assembly can't be found or loaded.
        ''' </summary>
        Public ReadOnly Property WebControlAssembly As Assembly
            Get
                If Not HasAssemblyNamespace() Then Return Nothing
                Dim assemblyName As String = m_AssemblyNamespace
                Dim webRegister As WebRegister = Me.FindWebRegister(m_AssemblyNamespace)
                If webRegister IsNot Nothing AndAlso webRegister.HasAssembly Then assemblyName = webRegister.Assembly
                Return FindAssembly(assemblyName)
            End Get
        End Property

#End Region

#Region "Methods"

        Public Function HasAssemblyNamespace() As Boolean
            Return Not String.IsNullOrWhiteSpace(m_AssemblyNamespace)
        End Function

        Public Function HasTitle() As Boolean
            Return Not String.IsNullOrWhiteSpace(m_Title)
        End Function

        Public Function HasChildWebControls() As Boolean
            Return m_ChildWebControls IsNot Nothing AndAlso m_ChildWebControls.Count > 0
        End Function

        Public Function HasNodeText() As Boolean
            Return Not String.IsNullOrEmpty(m_NodeText)
        End Function

        Public Function NodeTextToXml() As String
            Return ReplaceInvalidXml(m_NodeText)
        End Function

        Public Sub SetLayout(layoutXElement As XElement)
            SetFieldValue(m_Layout, If(layoutXElement IsNot Nothing, layoutXElement.ToString(), Nothing), "Layout", True)
        End Sub

        Public Overrides Function GetDescription() As String
            Return If(HasConfigName, m_ConfigName, m_Title)
        End Function

        ''' <summary>
        ''' The control's full type name, e.g. "System.Web.UI.WebControls.Label"; also the key
        ''' under which IsConfigurable caches its answer.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return If(HasAssemblyNamespace(), m_AssemblyNamespace & "." & m_Title, m_Title)
        End Function

        ''' <summary>
        ''' The control as a WebControl element of the configuration XML. Title, AssemblyNamespace,
        ''' WebControlId, ConfigName, WebControlReference and UseDefaultConstructor come from the
        ''' properties; the other attributes follow, internal ones left out. The layout (the pending one when BuildConfigXml has built one)
        ''' and the nested workflows follow as child elements.
        ''' </summary>
        Public Function ToXElement(fromComposer As Boolean, ignoredAttributes As IEnumerable(Of String)) As XElement
            Dim element As New XElement("WebControl")
            If m_WebControlId <> 0 Then element.SetAttributeValue("WebControlId", m_WebControlId)
            If Not String.IsNullOrEmpty(m_WebControlReference) Then element.SetAttributeValue("WebControlReference", m_WebControlReference)
            If HasConfigName Then element.SetAttributeValue("ConfigName", m_ConfigName)
            element.SetAttributeValue("Title", m_Title)
            If HasAssemblyNamespace() Then element.SetAttributeValue("AssemblyNamespace", m_AssemblyNamespace)
            If m_UseDefaultConstructor Then element.SetAttributeValue("UseDefaultConstructor", True)

            Dim skipped As List(Of String) = element.Attributes().Select(Function(a) a.Name.LocalName).ToList()
            If ignoredAttributes IsNot Nothing Then skipped.AddRange(ignoredAttributes)
            Dim attributes As WebAttributeDictionary = If(fromComposer, Me.NonInternalAttributes(), Me.SavableAttributes())
            element.AddAttributes(attributes, skipped)

            ' A layout built by BuildConfigXml and not yet saved replaces the loaded one.
            If Not String.IsNullOrWhiteSpace(m_PendingLayout) Then
                element.Add(XDocument.Parse(m_PendingLayout).Root)
            ElseIf HasLayout Then
                element.Add(Layout)
            End If
            For Each webWorkflow As WebWorkflow In WebWorkflows
                element.Add(webWorkflow.ToXElement(fromComposer, False))
            Next
            Return element
        End Function

#End Region

#Region "Shared methods"

        Public Shared Function IsInternalAttribute(attributeName As String) As Boolean
            Return Not String.IsNullOrEmpty(attributeName) AndAlso InternalAttributeNames.Contains(attributeName, StringComparer.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Attributes that mirror a property of their object, and the configuration's own
        ''' attributes, are internal.
        ''' </summary>
        Public Shared Function IsInternalAttribute(attribute As WebAttribute) As Boolean
            Return attribute IsNot Nothing AndAlso (attribute.IsObjectField OrElse IsInternalAttribute(attribute.Name))
        End Function

        Public Shared Function IsConfigAttribute(attribute As WebAttribute) As Boolean
            Return attribute IsNot Nothing AndAlso ConfigAttributeNames.Contains(attribute.Name, StringComparer.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' A new id such as "id3f2b...", unique across calls.
        ''' </summary>
        Public Shared Function NewUniqueId() As String
            Return "id" & Guid.NewGuid().ToString("N")
        End Function

        ''' <summary>
        ''' Escapes a value for an XML attribute or element: &amp;, &lt;, &gt;, quotes and
        ''' apostrophes.
        ''' </summary>
        Public Shared Function ReplaceInvalidXml(value As String) As String
            If value Is Nothing Then Return String.Empty
            Return System.Security.SecurityElement.Escape(value)
        End Function

        ''' <summary>
        ''' Drops the whitespace between table tags, which browsers would otherwise render as text
        ''' nodes inside the table.
        ''' </summary>
        Public Shared Function RemoveTableWhitespace(html As String) As String
            If String.IsNullOrEmpty(html) Then Return html
            Return Regex.Replace(html, "(</?(?:table|thead|tbody|tfoot|tr|td|th)\b[^>]*>)\s+(?=</?(?:table|thead|tbody|tfoot|tr|td|th)\b)", "$1", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>
        ''' Splits a full type name into namespace and title, e.g. "System.Web.UI.WebControls.Label"
        ''' into "System.Web.UI.WebControls" and "Label". Type names carry no language, so it comes
        ''' back empty.
        ''' </summary>
        Public Shared Sub SplitControlName(fullControlName As String, ByRef assemblyNamespace As String, ByRef title As String, ByRef language As String)
            assemblyNamespace = String.Empty
            title = String.Empty
            language = String.Empty
            If String.IsNullOrWhiteSpace(fullControlName) Then Exit Sub
            Dim idx As Integer = fullControlName.LastIndexOf("."c)
            If idx >= 0 Then
                assemblyNamespace = fullControlName.Substring(0, idx)
                title = fullControlName.Substring(idx + 1)
            Else
                title = fullControlName
            End If
        End Sub

        ''' <summary>
        ''' A loaded assembly of that simple name, else one the runtime can load; Nothing when
        ''' neither is there.
        ''' </summary>
        Private Shared Function FindAssembly(assemblyName As String) As Assembly
            If String.IsNullOrWhiteSpace(assemblyName) Then Return Nothing
            Dim found As Assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) String.Equals(a.GetName().Name, assemblyName, StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then
                Try
                    found = Assembly.Load(assemblyName)
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is BadImageFormatException OrElse TypeOf ex Is ArgumentException
                    found = Nothing
                End Try
            End If
            Return found
        End Function

        ''' <summary>
        ''' Resolves a control type by reflection: first in the named assembly, then in any loaded
        ''' assembly. Nothing when the type is nowhere to be found.
        ''' </summary>
        Public Shared Function GetWebControlType(assemblyNamespace As String, title As String, assemblyName As String, ignoreCase As Boolean) As Type
            If String.IsNullOrWhiteSpace(title) Then Return Nothing
            Dim fullName As String = If(String.IsNullOrWhiteSpace(assemblyNamespace), title, assemblyNamespace & "." & title)
            Dim controlAssembly As Assembly = FindAssembly(If(assemblyName, assemblyNamespace))
            Dim controlType As Type = Nothing
            If controlAssembly IsNot Nothing Then controlType = controlAssembly.GetType(fullName, False, ignoreCase)
            If controlType Is Nothing Then
                For Each loadedAssembly As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                    If loadedAssembly.IsDynamic Then Continue For
                    controlType = loadedAssembly.GetType(fullName, False, ignoreCase)
                    If controlType IsNot Nothing Then Exit For
                Next
            End If
            Return controlType
        End Function

        ''' <summary>
        ''' The embedded resource of that name, matched ignoring case, or Nothing.
        ''' </summary>
        Public Shared Function GetWebControlStream(controlAssembly As Assembly, resourceName As String) As IO.Stream
            If controlAssembly Is Nothing OrElse controlAssembly.IsDynamic OrElse String.IsNullOrWhiteSpace(resourceName) Then Return Nothing
            Dim name As String = controlAssembly.GetManifestResourceNames().FirstOrDefault(Function(n) String.Equals(n, resourceName, StringComparison.OrdinalIgnoreCase))
            Return If(name IsNot Nothing, controlAssembly.GetManifestResourceStream(name), Nothing)
        End Function

        ''' <summary>
        ''' The markup of the control in its own language when the assembly has it (e.g.
        ''' "X.Address.fr.ascx"), else the default markup.
        ''' </summary>
        Public Shared Function GetWebControlStream(controlAssembly As Assembly, webControl As WebControl) As IO.Stream
            If webControl Is Nothing Then Return Nothing
            Dim stream As IO.Stream = Nothing
            If Not String.IsNullOrWhiteSpace(webControl.Language) Then
                stream = GetWebControlStream(controlAssembly, Path.ChangeExtension(webControl.ResourceName, webControl.Language & ".ascx"))
            End If
            If stream Is Nothing Then stream = GetWebControlStream(controlAssembly, webControl.ResourceName)
            Return stream
        End Function

        ''' <summary>
        ''' The layout resource that goes with the markup resource, e.g. "X.Address.ascx.xml", or
        ''' Nothing.
        ''' </summary>
        Public Shared Function GetBaseWebControlLayout(controlAssembly As Assembly, resourceName As String) As XDocument
            Using stream As IO.Stream = GetWebControlStream(controlAssembly, resourceName & ".xml")
                If stream Is Nothing Then Return Nothing
                Return XDocument.Load(stream)
            End Using
        End Function

        ''' <summary>
        ''' The language layouts of the control, e.g. "X.Address.fr.ascx.xml", as the root element
        ''' of each, with a Language attribute added. Empty when there are none.
        ''' </summary>
        Public Shared Function GetWebControlLanguageLayouts(controlAssembly As Assembly, webControl As WebControl) As List(Of XElement)
            Dim layouts As New List(Of XElement)
            If controlAssembly Is Nothing OrElse controlAssembly.IsDynamic OrElse webControl Is Nothing Then Return layouts
            Dim prefix As String = Path.GetFileNameWithoutExtension(webControl.ResourceName) & "."
            Const suffix As String = ".ascx.xml"
            For Each name As String In controlAssembly.GetManifestResourceNames()
                If name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso name.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) AndAlso name.Length > prefix.Length + suffix.Length Then
                    Using stream As IO.Stream = controlAssembly.GetManifestResourceStream(name)
                        Dim layout As XElement = XElement.Load(stream)
                        layout.SetAttributeValue("Language", name.Substring(prefix.Length, name.Length - prefix.Length - suffix.Length))
                        layouts.Add(layout)
                    End Using
                End If
            Next
            Return layouts
        End Function

#End Region

    End Class
End Namespace
