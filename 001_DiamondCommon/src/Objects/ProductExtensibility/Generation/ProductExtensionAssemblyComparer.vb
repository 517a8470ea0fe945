' Treats two ProductExtensionAssembly objects as equal when their AssemblyName values match
' ignoring case, so a hash-based collection given this comparer keeps one entry per assembly name.
Namespace Objects.ProductExtensibility.Generation
    Public Class ProductExtensionAssemblyComparer
        Implements IEqualityComparer(Of ProductExtensionAssembly)
        Public Overloads Function Equals(ByVal x As ProductExtensionAssembly, ByVal y As ProductExtensionAssembly) As Boolean Implements System.Collections.Generic.IEqualityComparer(Of ProductExtensionAssembly).Equals
            ' A Nothing assembly and an assembly with a Nothing name both give Nothing here, and
            ' String.Compare ranks two Nothing values as equal.
            Return String.Compare(x?.AssemblyName, y?.AssemblyName, StringComparison.OrdinalIgnoreCase) = 0
        End Function

        Public Overloads Function GetHashCode(ByVal obj As ProductExtensionAssembly) As Integer Implements System.Collections.Generic.IEqualityComparer(Of ProductExtensionAssembly).GetHashCode
            ' Uses the same ordinal case-insensitive rule as Equals, so "A.dll" and "a.DLL" get
            ' the same hash.
            If obj?.AssemblyName Is Nothing Then Return 0
            Return StringComparer.OrdinalIgnoreCase.GetHashCode(obj.AssemblyName)
        End Function
    End Class
End Namespace
