' Decides which requested assemblies the application loads itself, and loads them, for use as
' AppDomain assembly-resolve handlers. Resolve trims the requested full name to its simple name
' and filters out resource, serializer, system and UCO-prefixed names. It hands the rest to
' ProductExtensionAssembly.Load. WebDeveloperEnvironmentResolve first probes a BusinessBin folder
' and the running assembly's folder for a matching .dll, then falls back to Resolve.
' CreateAvailableUtilityAssemblyInstances separately scans the two loaded utility assemblies for
' types assignable to a given interface and creates an instance of each.
Imports System.Reflection
Imports Diamond.Common.Objects.ProductExtensibility
Imports System.IO

Namespace Objects
	Public Class AssemblyResolver
		''' <summary>
		''' Keyed by the requested interface type. The stored value is the deferred query from
		''' GetUtilityAssemblyTypes, so each enumeration rescans the currently loaded assemblies
		''' instead of reusing a fixed list.
		''' </summary>
		Private Shared ReadOnly UtilityAssemblyTypes As New System.Collections.Concurrent.ConcurrentDictionary(Of Type, IEnumerable(Of Type))

		Private Shared Function IsUtilityAssembly(a As Assembly) As Boolean
			Return {"Diamond.Business.Utility", "Diamond.UI.Utility"}.Contains(a?.GetFriendlyName(), StringComparer.OrdinalIgnoreCase)
		End Function

		Private Shared Function GetUtilityAssemblyTypes(t As Type) As IEnumerable(Of Type)
			Return AppDomain.CurrentDomain.GetAssemblies().Where(Function(x) IsUtilityAssembly(x)).
				SelectMany(Function(a) a.GetTypes().Where(Function(z) t.IsAssignableFrom(z)))
		End Function

		Private Shared Function GetFriendlyAssemblyName(assemblyFullName As String) As String
			' For "Diamond.UI.Utility, Culture=neutral" this yields "Diamond.UI.Utility"; a name
			' without a comma comes back whole.
			Return assemblyFullName.Split(",").First()
		End Function

		Public Shared Function CreateAvailableUtilityAssemblyInstances(Of TInterface As {Class, IDisposable})() As IEnumerable(Of TInterface)
			Dim returnValue As New List(Of TInterface)
			Try
				returnValue.AddRange(
					UtilityAssemblyTypes.GetOrAdd(GetType(TInterface), Function(t) GetUtilityAssemblyTypes(t)).
						Select(Function(t) CType(Activator.CreateInstance(t), TInterface)))
			Catch ex As Exception
				' Failures while scanning or creating instances are only traced, so the caller
				' gets a list back instead of an exception.
				Common.Diagnostics.DebugUtils.Trace(ex.Message)
			End Try
			Return returnValue
		End Function

		Public Shared Function ShouldResolveAssembly(assemblyFullName As String) As Boolean
			Return ShouldResolve(GetFriendlyAssemblyName(assemblyFullName))
		End Function

		Private Shared Function ShouldResolve(friendlyName As String) As Boolean
			' All four tests must pass. For example, "Foo.resources" or "System.Xml" returns
			' False, so Resolve returns Nothing for such requests.
			Return Not friendlyName.EndsWith(".resources", StringComparison.OrdinalIgnoreCase) _
				AndAlso Not friendlyName.StartsWith("UCO", StringComparison.OrdinalIgnoreCase) _
				AndAlso Not IsSystemAssembly(friendlyName) _
				AndAlso Not friendlyName.EndsWith(".XmlSerializers", StringComparison.OrdinalIgnoreCase)
		End Function

		Public Shared Function IsSystemAssembly(assemblyName As String) As Boolean
			If assemblyName Is Nothing Then
				Return False
			End If
			Dim assemblyFileName As String = Path.GetFileName(assemblyName)
			Return (assemblyFileName.StartsWith("System", StringComparison.OrdinalIgnoreCase) OrElse assemblyFileName.StartsWith("Microsoft", StringComparison.OrdinalIgnoreCase)) _
				OrElse assemblyFileName.StartsWith("netstandard", StringComparison.OrdinalIgnoreCase) 'for .NET Core
		End Function

		Public Shared Function Resolve(sender As Object, args As ResolveEventArgs) As Assembly
			Dim friendlyName As String = GetFriendlyAssemblyName(args.Name)
			If ShouldResolve(friendlyName) Then
				Return ProductExtensionAssembly.Load(friendlyName)?.Assembly
			End If
			Return Nothing
		End Function

		Public Shared Function WebDeveloperEnvironmentResolve(sender As Object, args As System.ResolveEventArgs) As System.Reflection.Assembly
			Dim returnValue As Assembly = Nothing
			If Not ShouldResolveAssembly(args.Name) Then Return returnValue

			Dim currentDirectory As New DirectoryInfo(Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location))

			Dim friendlyAssemblyName As String = String.Format("{0}.dll", GetFriendlyAssemblyName(args.Name))

			' BusinessBin beside the parent folder is checked before the running assembly's own
			' folder, and the first existing file that loads wins. If neither folder has the file,
			' the request falls through to Resolve.
			For Each directoryPath In {Path.Combine(currentDirectory.Parent.FullName, "BusinessBin"), currentDirectory.FullName}
				Dim filePath As String = Path.Combine(directoryPath, friendlyAssemblyName)
				If File.Exists(filePath) Then
					returnValue = Assembly.LoadFrom(filePath)
					If returnValue IsNot Nothing Then Exit For
				End If
			Next

			'Just in case we cannot resolve it via Machine location, try resolving it through the implemented Resolve
			Return If(returnValue, Resolve(sender, args))

		End Function
	End Class

End Namespace
