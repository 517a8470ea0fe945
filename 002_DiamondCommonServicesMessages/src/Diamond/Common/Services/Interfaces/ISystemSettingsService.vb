' Declares a WCF service contract with three operations, Save, Delete and GetSystemSettings, each
' exchanging its own Request and Response from Messages.SystemSettingsService. Each operation can
' be called synchronously or through a Begin/End pair in the asynchronous programming model, which
' WCF maps to the same operation.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.SystemSettingsService

Namespace Global.Diamond.Common.Services.Interfaces
    <System.ServiceModel.ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface ISystemSettingsService
        Inherits Diamond.Common.Services.Interfaces.IServiceBaseWithIDisposable

#Region "Save"
        ''' <summary>
        ''' Save.Request resolves through the SystemSettingsService import, so the short names
        ''' depend on that Imports line remaining.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
        Function Save(ByVal request As Save.Request) As Save.Response
        ''' <summary>
        ''' The End method must keep the matching name, take the IAsyncResult and carry no
        ''' OperationContract attribute, or WCF rejects the contract.
        ''' </summary>
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginSave(ByVal request As Save.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndSave(ByVal e As IAsyncResult) As Save.Response

#End Region

#Region "Delete"
        <System.ServiceModel.OperationContract()> _
        Function Delete(ByVal request As Delete.Request) As Delete.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginDelete(ByVal request As Delete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndDelete(ByVal e As IAsyncResult) As Delete.Response
#End Region

#Region "GetSystemSettings"
        ''' <summary>
        ''' GetSystemSettings returns its data inside the Response message, and
        ''' BeginGetSystemSettings and EndGetSystemSettings give the asynchronous route to the same
        ''' call.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
        Function GetSystemSettings(ByVal request As GetSystemSettings.Request) As GetSystemSettings.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginGetSystemSettings(ByVal request As GetSystemSettings.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndGetSystemSettings(ByVal e As IAsyncResult) As GetSystemSettings.Response
#End Region
    End Interface
End Namespace
