' Forwards the Delete, GetSystemSettings and Save operations of ISystemSettingsService through the
' inherited ProxyBase Execute, using the same pattern as the other service proxies. Each
' synchronous method passes its typed request and its own name, taken through reflection, to
' Execute and returns the typed response. GetBusinessObject supplies fixed service, assembly and
' type names, together with the method name, to GetBusinessObjectInternal. The Begin/End members
' satisfy the interface's asynchronous pairs, but they are hidden from editor completion and throw
' NotImplementedException.
Option Strict On
Option Explicit On
Option Infer Off

Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Utility
Imports Diamond.Common.Services.Interfaces
Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class SystemSettingsServiceProxy
        Inherits ProxyBase
        Implements Interfaces.ISystemSettingsService

        ''' <summary>
        ''' Override of the base hook; the method name varies, while the three identity strings
        ''' below are the same for all three operations.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The lookup is typed to ISystemSettingsService, and an empty Type array is passed for
            ' every method name.
            Return GetBusinessObjectInternal(Of Interfaces.ISystemSettingsService)("SystemSettingsService", "Diamond.Services", "Diamond.Services.SystemSettingsService", methodName, New Type() {})
        End Function
        ''' <summary>
        ''' The request is handed on without checks, and Execute's result is returned as a
        ''' Delete.Response.
        ''' </summary>
        Public Function Delete(request As Messages.SystemSettingsService.Delete.Request) As Messages.SystemSettingsService.Delete.Response Implements Interfaces.ISystemSettingsService.Delete
            ' GetCurrentMethod.Name supplies "Delete", so renaming this method changes the name
            ' sent to Execute.
            Return Execute(Of Messages.SystemSettingsService.Delete.Request, Messages.SystemSettingsService.Delete.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Exists only to satisfy ISystemSettingsService's Begin/End pair and throws if called.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDelete(request As Messages.SystemSettingsService.Delete.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.ISystemSettingsService.BeginDelete
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDelete(e As IAsyncResult) As Messages.SystemSettingsService.Delete.Response Implements Interfaces.ISystemSettingsService.EndDelete
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Same forwarding as Delete, typed with the GetSystemSettings Request and Response pair.
        ''' </summary>
        Public Function GetSystemSettings(request As Messages.SystemSettingsService.GetSystemSettings.Request) As Messages.SystemSettingsService.GetSystemSettings.Response Implements Interfaces.ISystemSettingsService.GetSystemSettings
            ' Execute receives "GetSystemSettings" as the method name.
            Return Execute(Of Messages.SystemSettingsService.GetSystemSettings.Request, Messages.SystemSettingsService.GetSystemSettings.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetSystemSettings(request As Messages.SystemSettingsService.GetSystemSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.ISystemSettingsService.BeginGetSystemSettings
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetSystemSettings(e As IAsyncResult) As Messages.SystemSettingsService.GetSystemSettings.Response Implements Interfaces.ISystemSettingsService.EndGetSystemSettings
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Forwards a Save request; any response content comes from Execute, since this method adds
        ''' nothing itself.
        ''' </summary>
        Public Function Save(request As Messages.SystemSettingsService.Save.Request) As Messages.SystemSettingsService.Save.Response Implements Interfaces.ISystemSettingsService.Save
            ' The reflected name is "Save".
            Return Execute(Of Messages.SystemSettingsService.Save.Request, Messages.SystemSettingsService.Save.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSave(request As Messages.SystemSettingsService.Save.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.ISystemSettingsService.BeginSave
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Throws before reading the IAsyncResult, so callers must use the synchronous Save
        ''' instead.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSave(e As IAsyncResult) As Messages.SystemSettingsService.Save.Response Implements Interfaces.ISystemSettingsService.EndSave
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
