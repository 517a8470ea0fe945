' Routes each synchronous ISampleService call through ProxyBase by handing Execute the request
' plus the calling method's own name, while the override below names the business object's
' service, assembly and type as fixed strings. The Begin/End pairs exist only to satisfy the
' interface: they throw NotImplementedException and are hidden from editor listings.
Imports Diamond.Common.Services.Messages
Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.SampleService.SampleMethod1

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class SampleServiceProxy
        Inherits ProxyBase
        Implements ISampleService

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' These strings are literals, so renaming the service class or assembly means editing
            ' them here; the empty Type array passes no types.
            Return GetBusinessObjectInternal(Of ISampleService)("SampleService", "Diamond.Services", "Diamond.Services.SampleService", methodName, New Type() {})
        End Function

        Public Function SampleMethod1(ByVal request As Request) As Response Implements ISampleService.SampleMethod1
            ' GetCurrentMethod().Name evaluates to "SampleMethod1" at run time, so renaming this
            ' method changes the name Execute receives.
            Return Execute(Of Request, Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSampleMethod1(ByVal request As Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISampleService.BeginSampleMethod1
            ' Any call throws, so callers must use the synchronous SampleMethod1.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSampleMethod1(ByVal e As IAsyncResult) As Response Implements ISampleService.EndSampleMethod1
            Throw New NotImplementedException
        End Function

        Public Function SampleMethod2(ByVal request As Messages.SampleService.SampleMethod2.Request) As Messages.SampleService.SampleMethod2.Response Implements ISampleService.SampleMethod2
            ' Same pattern as SampleMethod1; here the name passed is "SampleMethod2".
            Return Execute(Of Messages.SampleService.SampleMethod2.Request, Messages.SampleService.SampleMethod2.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSampleMethod2(ByVal request As Messages.SampleService.SampleMethod2.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISampleService.BeginSampleMethod2
            ' Any call throws, so callers must use the synchronous SampleMethod2.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSampleMethod2(ByVal e As IAsyncResult) As Messages.SampleService.SampleMethod2.Response Implements ISampleService.EndSampleMethod2
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
