' Creates objects by assembly name and class name through reflection, caching each loaded assembly
' in a dictionary shared by all callers and guarded by one lock object. CreateClassDynamically
' gets the assembly from LoadAssembly, resolves the type from an assembly-qualified name, then
' instantiates it by full name from the cached assembly.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Reflection

Namespace Global.Diamond.Common.StaticDataManager
Friend Module _Shared

    Public Const SerializationNameSpace = "http://www.vendor.example/common/objects/1.0"
    Public Const SystemDataSerializationNameSpace = "http://www.vendor.example/common/objects/1.0"

    Private m_SyncLockAssembly As New Object
    Private m_AssemblyList As New Dictionary(Of String, Assembly)

    Private ReadOnly Property AssemblyList() As Dictionary(Of String, Assembly)
        Get
            Return m_AssemblyList
        End Get
    End Property

    Private Function LoadAssembly(ByVal assemblyName As String) As Assembly

        ' Assemblies are cached by name, so each is loaded at most once. The whole lookup holds
        ' the lock, so no thread reads the list while another adds to it.
        SyncLock m_SyncLockAssembly
            If Not AssemblyList.ContainsKey(assemblyName) Then
                ' Assembly.Load throws before Add runs, so a failed load leaves no entry and the
                ' next call tries again.
                AssemblyList.Add(assemblyName, Assembly.Load(assemblyName))
            End If

            Return AssemblyList.Item(assemblyName)
        End SyncLock
    End Function

    Public Function CreateClassDynamically(ByVal assemblyName As String, ByVal className As String) As Object

        ' The class is assumed to sit in a namespace named after its assembly: assembly "A.B" and
        ' class "C" give "A.B.C, A.B".
        Dim namespaceAndfullClassName As String = assemblyName & "." & className & ", " & assemblyName

        Diamond.Common.Diagnostics.DebugUtils.Trace("CreateClassDynamically for " & assemblyName & "." & className)

        Dim asm2 As Assembly = LoadAssembly(assemblyName)

        ' With throwOnError True an unknown type raises rather than returning Nothing, and
        ' ignoreCase True matches the name case-insensitively.
        Dim t As Type = Type.GetType(namespaceAndfullClassName, True, True)

        Return asm2.CreateInstance(t.ToString)

    End Function
End Module
End Namespace
