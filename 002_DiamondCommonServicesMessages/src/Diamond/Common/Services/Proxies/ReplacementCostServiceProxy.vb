' Client-side implementation of IReplacementCostService. The load and save operations for a
' location cost estimate go through ProxyBase.Execute with the request and the calling method's
' name, and GetBusinessObject names the backing service, assembly and type. The Begin/End members
' satisfy the interface but throw NotImplementedException and are hidden from editor member lists.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies

    Public Class ReplacementCostServiceProxy
        Inherits ProxyBase
        Implements Diamond.Common.Services.Interfaces.IReplacementCostService

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' Service, assembly and type names are plain strings, so a rename on the service side
            ' is not caught at compile time.
            Return MyBase.GetBusinessObjectInternal(Of IReplacementCostService)("ReplacementCostService", "Diamond.Services", "Diamond.Services.ReplacementCostService", methodName)
        End Function

        Public Function LoadLocationCostEstimate(request As ReplacementCostService.LoadLocationCostEstimate.Request) As ReplacementCostService.LoadLocationCostEstimate.Response Implements IReplacementCostService.LoadLocationCostEstimate
            ' The method name sent is "LoadLocationCostEstimate", taken from reflection rather
            ' than from a literal, so it follows any rename of this method.
            Return Me.Execute(Of ReplacementCostService.LoadLocationCostEstimate.Request, ReplacementCostService.LoadLocationCostEstimate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLocationCostEstimate(request As ReplacementCostService.LoadLocationCostEstimate.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReplacementCostService.BeginLoadLocationCostEstimate
            ' Always throws; callers must use LoadLocationCostEstimate instead.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLocationCostEstimate(e As IAsyncResult) As ReplacementCostService.LoadLocationCostEstimate.Response Implements IReplacementCostService.EndLoadLocationCostEstimate
            Throw New NotImplementedException()
        End Function

        Public Function SaveLocationCostEstimate(request As ReplacementCostService.SaveLocationCostEstimate.Request) As ReplacementCostService.SaveLocationCostEstimate.Response Implements IReplacementCostService.SaveLocationCostEstimate
            ' Save follows the same forwarding pattern, and the request is passed through
            ' unchanged.
            Return Me.Execute(Of ReplacementCostService.SaveLocationCostEstimate.Request, ReplacementCostService.SaveLocationCostEstimate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveLocationCostEstimate(request As ReplacementCostService.SaveLocationCostEstimate.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReplacementCostService.BeginSaveLocationCostEstimate
            ' The asynchronous entry points always throw; use SaveLocationCostEstimate instead.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveLocationCostEstimate(e As IAsyncResult) As ReplacementCostService.SaveLocationCostEstimate.Response Implements IReplacementCostService.EndSaveLocationCostEstimate
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
