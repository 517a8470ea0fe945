' Client-side proxy for IModifierService that follows the same pattern as the other ProxyBase
' subclasses. Each synchronous operation hands its typed request and its reflected method name to
' the inherited Execute. GetBusinessObject fixes the interface type and three literals for this
' service and varies only the method name. Each asynchronous Begin/End pair throws
' NotImplementedException and is hidden from completion, so the synchronous methods are the only
' path that reaches Execute.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ModifierService
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies.Modifiers

''' <summary>
''' Implementing IModifierService forces a Begin/End pair for each operation alongside the
''' synchronous method.
''' </summary>
Public Class ModifierServiceProxy
    Inherits ProxyBase
    Implements IModifierService


    ''' <summary>
    ''' Override that ProxyBase can call with an operation name. Its literals differ from the lookup
    ''' proxy's only in the service name, so the two proxies resolve different targets through the
    ''' same internal helper.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return GetBusinessObjectInternal(Of Services.Interfaces.IModifierService) _
            ("ModifierService", "Diamond.Services", "Diamond.Services.ModifierService", methodName)
    End Function


#Region " LoadEditData "

    ''' <summary>
    ''' Forwards under the operation name "LoadEditData". The request is passed on unchanged, with
    ''' no null check here.
    ''' </summary>
    Public Function LoadEditData(ByVal request As LoadEditData.Request) As LoadEditData.Response _
        Implements IModifierService.LoadEditData

        ' GetCurrentMethod must run inside this method, because moving it into a helper would
        ' report the helper's name instead.
        LoadEditData = _
            Execute(Of LoadEditData.Request, LoadEditData.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that is never usable.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
     Public Function BeginLoadEditData(ByVal request As LoadEditData.Request, _
    ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
       Implements IModifierService.BeginLoadEditData
        ' Throws immediately, so the callback and state are never used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any IAsyncResult passed in.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadEditData(ByVal e As System.IAsyncResult) As LoadEditData.Response Implements IModifierService.EndLoadEditData
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveEditData "

    ''' <summary>
    ''' Forwards under "SaveEditData". This write path goes through the same Execute call as the
    ''' load above.
    ''' </summary>
    Public Function SaveEditData(ByVal request As SaveEditData.Request) As SaveEditData.Response _
        Implements IModifierService.SaveEditData

        ' The result of Execute becomes the return value through the function-name assignment.
        SaveEditData = _
            Execute(Of SaveEditData.Request, SaveEditData.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
     Public Function BeginSaveEditData(ByVal request As SaveEditData.Request, _
    ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
       Implements IModifierService.BeginSaveEditData
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveEditData(ByVal e As System.IAsyncResult) As SaveEditData.Response Implements IModifierService.EndSaveEditData
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveTransactionlessModifier "

    ''' <summary>
    ''' Forwards under the operation name "SaveTransactionlessModifier" with its own
    ''' request/response pair.
    ''' </summary>
    Public Function SaveTransactionlessModifier(ByVal request As SaveTransactionlessModifier.Request) As SaveTransactionlessModifier.Response _
        Implements IModifierService.SaveTransactionlessModifier

        ' The operation string comes from reflection, so renaming this method changes what Execute
        ' receives.
        SaveTransactionlessModifier = _
            Execute(Of SaveTransactionlessModifier.Request, SaveTransactionlessModifier.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
     Public Function BeginSaveTransactionlessModifier(ByVal request As SaveTransactionlessModifier.Request, _
    ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
       Implements IModifierService.BeginSaveTransactionlessModifier
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveTransactionlessModifier(ByVal e As System.IAsyncResult) As SaveTransactionlessModifier.Response Implements IModifierService.EndSaveTransactionlessModifier
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadTransactionlessModifiers "

    ''' <summary>
    ''' Forwards under "LoadTransactionlessModifiers", which is plural and a different operation
    ''' string from the singular save above.
    ''' </summary>
    Public Function LoadTransactionlessModifiers(ByVal request As LoadTransactionlessModifiers.Request) As LoadTransactionlessModifiers.Response _
        Implements IModifierService.LoadTransactionlessModifiers

        ' The request is handed to Execute unchanged.
        LoadTransactionlessModifiers = _
            Execute(Of LoadTransactionlessModifiers.Request, LoadTransactionlessModifiers.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
     Public Function BeginLoadTransactionlessModifiers(ByVal request As LoadTransactionlessModifiers.Request, _
    ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
       Implements IModifierService.BeginLoadTransactionlessModifiers
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadTransactionlessModifiers(ByVal e As System.IAsyncResult) As LoadTransactionlessModifiers.Response Implements IModifierService.EndLoadTransactionlessModifiers
        Throw New NotImplementedException()
    End Function

#End Region


End Class

End Namespace
