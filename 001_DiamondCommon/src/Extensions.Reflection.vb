' Gathers module-level helpers for reflection, array searching, assembly lookup, converting
' between XmlDocument and XDocument, and listing enum values. Functions marked as extensions can
' be called on AppDomain or Assembly instances. Assembly lookup is a chain: GetAssemblyByName
' gives a name test to FindAssembly, which searches the domain's loaded assemblies. The workflow
' helpers first replace a Nothing collection with an empty one, so the caller's variable is set
' afterwards.
Imports System.Reflection
Imports System.Xml

Partial Public Module Extensions

  ''' <summary>
  ''' Keeps settable properties whose exact type is a built-in integer or floating-point type,
  ''' Decimal, Boolean, String or an enum. It sorts them by name with culture-sensitive
  ''' String.CompareTo. A nullable type such as Integer? matches none of these checks, so it is left
  ''' out.
  ''' </summary>
  Public Function GetWriteableProperties(t As Type, bindingFlags As BindingFlags) As List(Of PropertyInfo)
    Dim props As New List(Of PropertyInfo)
    props.AddRange(From prop In t.GetProperties(bindingFlags) _
                   Where prop.CanWrite AndAlso prop.PropertyType IsNot Nothing AndAlso _
                     (IsIntegerType(prop.PropertyType) OrElse IsFloatType(prop.PropertyType) OrElse _
                      prop.PropertyType Is GetType(Boolean) OrElse prop.PropertyType Is GetType(String) OrElse _
                      prop.PropertyType.IsEnum) _
                   Select prop)
    props.Sort(Function(x As PropertyInfo, y As PropertyInfo)
                 Return x.Name.CompareTo(y.Name)
               End Function)
    Return props
  End Function

  Private Function IsIntegerType(t As Type) As Boolean
    Return t Is GetType(Byte) OrElse t Is GetType(SByte) OrElse t Is GetType(Short) OrElse t Is GetType(UShort) OrElse
           t Is GetType(Integer) OrElse t Is GetType(UInteger) OrElse t Is GetType(Long) OrElse t Is GetType(ULong)
  End Function

  Private Function IsFloatType(t As Type) As Boolean
    Return t Is GetType(Single) OrElse t Is GetType(Double) OrElse t Is GetType(Decimal)
  End Function

  ''' <summary>
  ''' ByRef lets a Nothing argument be replaced in the caller's own variable with a new empty
  ''' collection.
  ''' </summary>
  Public Sub EnsureValid(ByRef workflows As Objects.InsCollection(Of Objects.Workflow.Workflow))
    If workflows Is Nothing Then workflows = New Objects.InsCollection(Of Objects.Workflow.Workflow)()
  End Sub

  ''' <summary>
  ''' Passes the same systemDate to every workflow. A Nothing collection becomes empty, so the loop
  ''' runs zero times.
  ''' </summary>
  Public Sub SetWorkflowCompletionStatusId(ByRef workflows As Objects.InsCollection(Of Objects.Workflow.Workflow), systemDate As Date)
    EnsureValid(workflows)
    For Each wf As Objects.Workflow.Workflow In workflows
      wf.SetWorkflowCompletionStatusId(systemDate)
    Next
  End Sub

  ''' <summary>
  ''' Returns the first item searchFunction accepts, or Nothing if none does. It builds the full
  ''' filtered list first, so searchFunction runs on every element.
  ''' </summary>
  Public Function Find(items As Array, searchFunction As Func(Of Object, Boolean)) As Object
    Return Where(items, searchFunction).FirstOrDefault()
  End Function

  ''' <summary>
  ''' For Each visits every element of any array, including multidimensional ones, in enumeration
  ''' order.
  ''' </summary>
  Public Function Where(items As Array, searchFunction As Func(Of Object, Boolean)) As List(Of Object)
    Dim result As New List(Of Object)
    For Each item As Object In items
      If searchFunction(item) Then result.Add(item)
    Next
    Return result
  End Function

  <Runtime.CompilerServices.Extension>
  Public Function FindAssembly(domain As AppDomain, searchFunction As Func(Of Assembly, Boolean)) As Assembly
    Return Find(Of Assembly)(domain.GetAssemblies(), searchFunction)
  End Function

  Public Function FilterAssemblies(domain As AppDomain, searchFunction As Func(Of Assembly, Boolean)) As IEnumerable(Of Assembly)
    Return domain.GetAssemblies().Where(searchFunction)
  End Function

  <Runtime.CompilerServices.Extension>
  Public Function GetAssemblyByName(domain As AppDomain, name As String) As Assembly
    Return FindAssembly(domain, Function(x As Assembly) GetFriendlyName(x) = name)
  End Function

  ''' <summary>
  ''' Takes the text before the first comma of FullName, so "Name, Version=..., Culture=..." yields
  ''' "Name". GetAssemblyByName compares that text case-sensitively.
  ''' </summary>
  <Runtime.CompilerServices.Extension>
  Public Function GetFriendlyName(assembly As Assembly) As String
    Return assembly.FullName.Split(","c).FirstOrDefault()
  End Function

  ''' <summary>
  ''' A Nothing input gives Nothing. Otherwise the XDocument is streamed through its reader into a
  ''' new XmlDocument.
  ''' </summary>
  Public Function ToXmlDocument(doc As XDocument) As XmlDocument
    If doc Is Nothing Then
      Return Nothing
    Else
      Dim xmlDoc As New XmlDocument()
      Using reader As XmlReader = doc.CreateReader()
        xmlDoc.Load(reader)
      End Using
      Return xmlDoc
    End If
  End Function

  Public Function ToXDocument(xmlDoc As XmlDocument) As XDocument
    If xmlDoc Is Nothing Then
      Return Nothing
    Else
      Dim doc As XDocument
      Using reader As New XmlNodeReader(xmlDoc)
        ' Moves the reader to the first content node, past leading comments, whitespace or
        ' processing instructions, before XDocument.Load reads it.
        reader.MoveToContent()
        doc = XDocument.Load(reader)
      End Using
      Return doc
    End If
  End Function

  ''' <summary>
  ''' Yields one pair for each value of the instance's enum type: the Int32 value as key and
  ''' GetDescription's text as value. The instance's own value only picks the type. Convert.ToInt32
  ''' throws for a member outside Int32 range, such as a Long above 2147483647.
  ''' </summary>
  Public Iterator Function ToKeyValuePairs(instance As [Enum]) As IEnumerable(Of KeyValuePair(Of Integer, String))
    Dim enumType As Type = instance.GetType()
    For Each value As [Enum] In [Enum].GetValues(enumType)
      Yield New KeyValuePair(Of Integer, String)(Convert.ToInt32(value), GetDescription(value, enumType))
    Next
  End Function

End Module
