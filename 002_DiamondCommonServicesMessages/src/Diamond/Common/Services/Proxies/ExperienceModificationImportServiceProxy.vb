' Routes the experience-modification import service's synchronous operations through the shared
' ProxyBase plumbing. Each operation passes its typed request and its own method name, read by
' reflection, to the generic base Execute, with the request and response message types as the type
' arguments. GetBusinessObject overrides a base hook and forwards the name it is given, along with
' fixed service, assembly and type names. This class keeps no fields, so any state lives in the
' base class.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies
    Public Class ExperienceModificationImportServiceProxy
        Inherits ProxyBase
        Implements IExperienceModificationImportService

        ''' <summary>
        ''' Only methodName varies between calls. The service name, assembly name, full type name
        ''' and the empty Type array are the same for every operation, so a new operation needs no
        ''' change here.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            Return Me.GetBusinessObjectInternal(Of IExperienceModificationImportService)("ExperienceModificationImportService", _
                                                                                         "Diamond.Services", _
                                                                                         "Diamond.Services.ExperienceModificationImportService", _
                                                                                         methodName, _
                                                                                         New Type() {})
        End Function

#Region " ImportRecords - Sync & Async "
        Public Function ImportRecords(ByVal request As Messages.ExperienceModificationImportService.ImportRecords.Request) As Messages.ExperienceModificationImportService.ImportRecords.Response Implements IExperienceModificationImportService.ImportRecords
            ' The name passed to Execute comes from MethodBase.GetCurrentMethod rather than a
            ' literal, so here it is "ImportRecords". Renaming this method changes the name
            ' Execute receives, even though the Implements clause still ties it to the interface
            ' member.
            Return MyBase.Execute(Of Messages.ExperienceModificationImportService.ImportRecords.Request, Messages.ExperienceModificationImportService.ImportRecords.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginImportRecords(ByVal request As Services.Messages.ExperienceModificationImportService.ImportRecords.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IExperienceModificationImportService.BeginImportRecords
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndImportRecords(ByVal e As System.IAsyncResult) As Services.Messages.ExperienceModificationImportService.ImportRecords.Response Implements IExperienceModificationImportService.EndImportRecords
            Throw New NotImplementedException
        End Function
#End Region

#Region " LoadRecordList - Sync & Async "
        Public Function LoadRecordList(ByVal request As Messages.ExperienceModificationImportService.LoadRecordList.Request) As Messages.ExperienceModificationImportService.LoadRecordList.Response Implements IExperienceModificationImportService.LoadRecordList
            ' This follows the same pattern as ImportRecords and passes "LoadRecordList" as the
            ' name. Each new operation should repeat both type arguments exactly, or the response
            ' will not be typed as the interface declares.
            Return MyBase.Execute(Of Messages.ExperienceModificationImportService.LoadRecordList.Request, Messages.ExperienceModificationImportService.LoadRecordList.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadRecordList(ByVal request As Services.Messages.ExperienceModificationImportService.LoadRecordList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IExperienceModificationImportService.BeginLoadRecordList
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadRecordList(ByVal e As System.IAsyncResult) As Services.Messages.ExperienceModificationImportService.LoadRecordList.Response Implements IExperienceModificationImportService.EndLoadRecordList
            Throw New NotImplementedException
        End Function
#End Region

    End Class
End Namespace
