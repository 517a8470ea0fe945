' Carries a loaded assembly together with its code-analysis metadata, pdb bytes, size and
' product-extension identity, as a plain settable property bag.
Imports Diamond.Common.Composer.Enums

Namespace Objects
	Public Class CompiledAssembly
		Public Sub New()
		End Sub

		Public Property Assembly As Reflection.Assembly
		<CLSCompliant(False)>
		Public Property Metadata As Microsoft.CodeAnalysis.AssemblyMetadata
		Public Property Pdb As Byte()
		Public Property Size As Long

		Public Property IsProductExtension As Boolean
		Public Property ProductExtensionAssemblyId As Integer
		Public Property CompileLanguageTypeId As Global.Diamond.Common.Composer.Enums.ProductExtension.CompileLanguageType

		Public Property AssemblyName As String
		Public Property DeploymentKey As Long

		Public Property IsExpired As Boolean


		''' <summary>
		''' Created once with the object and exposed without a setter, so callers add dependencies
		''' to this list rather than replace it.
		''' </summary>
		Private ReadOnly _ProductExtensionDependencies As New List(Of ProductExtensibility.ProductExtensionAssembly)
		Public ReadOnly Property ProductExtensionDependencies As List(Of ProductExtensibility.ProductExtensionAssembly)
			Get
				Return _ProductExtensionDependencies
			End Get
		End Property
	End Class
End Namespace
