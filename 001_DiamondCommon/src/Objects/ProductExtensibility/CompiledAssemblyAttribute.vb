Namespace Objects.ProductExtensibility

    ''' <summary>
    ''' Marks the containing assembly as a compiled assembly to be registered in the database.
    ''' </summary>
    ''' <remarks>DeploymentKey should be updated each time you wish for this new assembly to 
    ''' be deployed to every customer.  To exclude a customer from a deployment, update their 
    ''' local database to set ProductExtensionAssembly._DeploymentKey to a value greater than 
    ''' the value updated here.</remarks>
    ''' <example>To automatically deploy your newly deployed assembly, set DeploymentKey equal 
    ''' to a value greater than the last deployed key available in ProductExtensionAssembly.</example>
    <System.AttributeUsage(AttributeTargets.Assembly, AllowMultiple:=False, Inherited:=True), Serializable()>
    Public Class CompiledAssemblyAttribute
        Inherits Attribute

        ''' <summary>
        ''' Name of he containing assembly.
        ''' </summary>
        Public Property AssemblyName As String
        Public Property DeploymentKey As Long

        ''' <summary>
        ''' Leaves AssemblyName as Nothing and DeploymentKey as 0.
        ''' </summary>
        Public Sub New()
            'for serialization
        End Sub

        ''' <summary>
        ''' AllowMultiple is False, so an assembly carries at most one name and deployment key.
        ''' </summary>
        Public Sub New(ByVal assemblyName As String, ByVal deploymentKey As Long)
            Me.New()
            Me.AssemblyName = assemblyName
            Me.DeploymentKey = deploymentKey
        End Sub
    End Class

End Namespace
