' Client-side proxy for the DMV operations of IDMVService. Each synchronous method hands its
' request and an operation name to the inherited Execute, then returns the typed response Execute
' produces. The GetBusinessObject override supplies the IDMVService target identity for a given
' method name. Every Begin/End member here throws NotImplementedException, so the synchronous
' methods are the only path that reaches Execute.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.DMVService

Namespace Global.Diamond.Common.Services.Proxies.DMVServiceProxy
    Public Class DMVServiceProxy
        Inherits ProxyBase
        Implements IDMVService

        ''' <summary>
        ''' Passes IDMVService as the type argument, three fixed identifiers and the caller's method
        ''' name to GetBusinessObjectInternal, and returns what that call builds. Being Protected,
        ''' only code in this class or a derived class can call it directly. Being Overrides, a call
        ''' to the base member on this instance runs this body.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object

            Return Me.GetBusinessObjectInternal(Of IDMVService)("DMVService",
                                                                        "Diamond.Services",
                                                                        "Diamond.Services.DMVService",
                                                                        methodName)
        End Function

        ''' <summary>
        ''' The operation name is a literal, so renaming this method leaves the string
        ''' "LoadConfigurationList" unchanged, unlike the methods below that derive the name by
        ''' reflection.
        ''' </summary>
        Public Function LoadConfigurationList(request As LoadConfigurationList.Request) As LoadConfigurationList.Response Implements IDMVService.LoadConfigurationList

            Return Execute(Of LoadConfigurationList.Request, LoadConfigurationList.Response)(request, "LoadConfigurationList")

        End Function

        ''' <summary>
        ''' Hidden from IntelliSense and throws NotImplementedException on every call. Shadows hides
        ''' any inherited member with the same name instead of overriding it. The matching End
        ''' method below behaves the same way.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginLoadConfigurationList(request As LoadConfigurationList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDMVService.BeginLoadConfigurationList

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndLoadConfigurationList(e As IAsyncResult) As LoadConfigurationList.Response Implements IDMVService.EndLoadConfigurationList

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' As in LoadConfigurationList, the operation name is a literal equal to the method name.
        ''' </summary>
        Public Function ProcessReport(request As ProcessReport.Request) As ProcessReport.Response Implements IDMVService.ProcessReport

            Return Execute(Of ProcessReport.Request, ProcessReport.Response)(request, "ProcessReport")

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginProcessReport(request As ProcessReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDMVService.BeginProcessReport

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndProcessReport(e As IAsyncResult) As ProcessReport.Response Implements IDMVService.EndProcessReport

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Reflection.MethodBase.GetCurrentMethod().Name evaluates at run time to the enclosing
        ''' method's name, here "ResubmitToDMVLoad". The operation name passed to Execute therefore
        ''' follows any rename of this method.
        ''' </summary>
        Public Function ResubmitToDMVLoad(request As ResubmitToDMVLoad.Request) As ResubmitToDMVLoad.Response Implements IDMVService.ResubmitToDMVLoad

            Return Execute(Of ResubmitToDMVLoad.Request, ResubmitToDMVLoad.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginResubmitToDMVLoad(request As ResubmitToDMVLoad.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDMVService.BeginResubmitToDMVLoad

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndResubmitToDMVLoad(e As IAsyncResult) As ResubmitToDMVLoad.Response Implements IDMVService.EndResubmitToDMVLoad

            Throw New NotImplementedException()

        End Function

        ''' <summary>
        ''' Same pattern, with the reflected name "ResubmitToDMVSave". The explicit type arguments
        ''' fix the request and response types Execute works with.
        ''' </summary>
        Public Function ResubmitToDMVSave(request As ResubmitToDMVSave.Request) As ResubmitToDMVSave.Response Implements IDMVService.ResubmitToDMVSave

            Return Execute(Of ResubmitToDMVSave.Request, ResubmitToDMVSave.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginResubmitToDMVSave(request As ResubmitToDMVSave.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDMVService.BeginResubmitToDMVSave

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndResubmitToDMVSave(e As IAsyncResult) As ResubmitToDMVSave.Response Implements IDMVService.EndResubmitToDMVSave

            Throw New NotImplementedException()

        End Function
        ''' <summary>
        ''' Resolves the operation name "ValidateVehicleForDMV" by reflection and passes the request
        ''' on with no check of it in this method.
        ''' </summary>
        Public Function ValidateVehicleForDMV(request As ValidateVehicleForDMV.Request) As ValidateVehicleForDMV.Response Implements IDMVService.ValidateVehicleForDMV

            Return Execute(Of ValidateVehicleForDMV.Request, ValidateVehicleForDMV.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        ''' <summary>
        ''' This Begin/End pair fulfils IDMVService's asynchronous members through Implements, and
        ''' both throw as soon as they are called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function BeginValidateVehicleForDMV(request As ValidateVehicleForDMV.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDMVService.BeginValidateVehicleForDMV

            Throw New NotImplementedException()

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Function EndValidateVehicleForDMV(e As IAsyncResult) As ValidateVehicleForDMV.Response Implements IDMVService.EndValidateVehicleForDMV

            Throw New NotImplementedException()

        End Function

    End Class

End Namespace
