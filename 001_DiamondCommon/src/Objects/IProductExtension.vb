' A disposable loader that returns a ProductExtensionAssembly for an assembly name.
Imports Diamond.Common.Objects.ProductExtensibility
Imports System

Namespace Objects
    Public Interface IProductExtension
		Inherits IDisposable

        Function Load(ByVal assemblyName As String) As ProductExtensionAssembly

    End Interface
End Namespace
