Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace Objects.ProductExtensibility.Extensions.Microsoft

    ''' <summary>
    ''' Attribute look-ups on assemblies, imported by the project generator.
    ''' </summary>
    Public Module AssemblyAttributeExtensions

        ''' <summary>The attribute of type T on the assembly, or Nothing when it has none.</summary>
        <Extension>
        Public Function GetCustomAttribute(Of T As Attribute)(assembly As Assembly) As T
            Return DirectCast(Attribute.GetCustomAttribute(assembly, GetType(T)), T)
        End Function

    End Module

End Namespace
