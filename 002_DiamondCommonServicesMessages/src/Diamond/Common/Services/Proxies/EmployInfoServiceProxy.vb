' Client-side proxy for IEmployInfoService with one operation, LoadAll, which passes its request
' and the reflected name "LoadAll" to the inherited Execute and returns the typed response. Its
' Begin/End pair throws NotImplementedException on any call.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.EmployInfoService

Namespace Global.Diamond.Common.Services.Proxies
    Public Class EmployInfoServiceProxy
        Inherits ProxyBase
        Implements IEmployInfoService

        ''' <summary>
        ''' Returns what GetBusinessObjectInternal builds from IEmployInfoService, the identifiers
        ''' "EmployInfoService", "Diamond.Services" and "Diamond.Services.EmployInfoService", and
        ''' the method name.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object

            Return Me.GetBusinessObjectInternal(Of IEmployInfoService)("EmployInfoService",
                                                                       "Diamond.Services",
                                                                       "Diamond.Services.EmployInfoService",
                                                                       methodName)
        End Function

        Public Function LoadAll(request As LoadAll.Request) As LoadAll.Response Implements IEmployInfoService.LoadAll

            Return Execute(Of LoadAll.Request, LoadAll.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        ''' <summary>
        ''' Hidden from IntelliSense; Shadows hides any inherited member named BeginLoadAll, and
        ''' EndLoadAll below matches.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadAll(request As LoadAll.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IEmployInfoService.BeginLoadAll

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadAll(e As IAsyncResult) As LoadAll.Response Implements IEmployInfoService.EndLoadAll

            Throw New NotImplementedException()

        End Function
    End Class
End Namespace
