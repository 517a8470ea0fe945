' Stand-in for the larger program's utility assembly (Diamond.Business.Utility), which is not part
' of these libraries. AssemblyResolver finds this IProductExtension among the loaded utility
' assemblies; Load reads a definition that the caller saved as DataContract XML, named
' "<assembly name>.xml", from the folder in the appSetting ProductExtensionDefinitionFolder.
Imports System.IO
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ProductExtensibility

Public Class ProductExtensionStore
    Implements IProductExtension

    Public Const FolderSetting As String = "ProductExtensionDefinitionFolder"

    Public Function Load(assemblyName As String) As ProductExtensionAssembly Implements IProductExtension.Load
        Dim folder As String = System.Configuration.ConfigurationManager.AppSettings(FolderSetting)
        If String.IsNullOrWhiteSpace(folder) OrElse String.IsNullOrWhiteSpace(assemblyName) Then Return Nothing
        Dim file As String = Path.Combine(folder, assemblyName & ".xml")
        If Not IO.File.Exists(file) Then Return Nothing
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            Return DirectCast(New DataContractSerializer(GetType(ProductExtensionAssembly)).ReadObject(stream), ProductExtensionAssembly)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
