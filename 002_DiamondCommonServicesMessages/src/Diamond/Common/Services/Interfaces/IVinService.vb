Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.VinService
Imports Diamond.Common.Services.Messages.VinService.ModelISOLoad
Imports Diamond.Common.Services.Messages.VinService.ModelISOLoadNextRecords
Imports Diamond.Common.Services.Messages.VinService.ModelISOLoadPrevRecords
Imports Diamond.Common.Services.Messages.VinService.EditIsoModel
Imports Diamond.Common.Services.Messages.VinService.ModelISOSave
Imports Diamond.Common.Services.Messages.VinService.SaveRedbookEntry
Imports Diamond.Common.Services.Messages.VinService.LoadIndicators
Imports Diamond.Common.Services.Messages.VinService.LoadMakeModelLookupCombo
Imports Diamond.Common.Services.Messages.VinService.LoadMakes
Imports Diamond.Common.Services.Messages.VinService.VehicleInfoLookup
Imports Diamond.Common.Services.Messages.VinService.VehicleSymbolPlanLookup
Imports Diamond.Common.Services.Messages.VinService.VehicleInfoLookupResultsLoad
Imports Diamond.Common.Services.Messages.VinService.UpdateSelectedVehicleInfoLookupInformation
Imports Diamond.Common.Services.Messages.VinService.LoadVehicleInfoLookupTypes
Imports Diamond.Common.Services.Messages.VinService.GetVehicleInfoLookupMappings
Imports Diamond.Common.Services.Messages.VinService.DeleteModelSqlScript
Imports Diamond.Common.Services.Messages.VinService.SaveModelSqlScript
Imports Diamond.Common.Services.Messages.VinService.LoadModelSqlScript
Imports Diamond.Common.Services.Messages.VinService.ProcessModelScript
Imports Diamond.Common.Services.Messages.VinService.ProcessIsoUpdate
Imports Diamond.Common.Services.Messages.VinService.ProcessIsoMake

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Marks the interface as a WCF service contract that uses the DataContractSerializer. Every
    ''' Request and Response type below must be serializable by it, and a type it cannot handle
    ''' makes the contract fail when the host or channel is built.
    ''' </summary>
    <System.ServiceModel.ServiceContract()>
    <System.ServiceModel.DataContractFormat()>
    Public Interface IVinService
        Inherits IServiceBaseWithIDisposable
#Region " Vehicle Info Lookup Scripts "
        ''' <summary>
        ''' Description: This operation is responsible for updating a Vehicle Info Lookup entry
        ''' </summary>
        <OperationContract()>
        Function EditISOModel(request As EditIsoModel.Request) As EditIsoModel.Response


        ''' <summary>
        ''' With AsyncPattern set, WCF treats this Begin method and the End method below as the
        ''' asynchronous form of EditISOModel, not as a separate operation. Both forms share one
        ''' action name, so their Request and Response types must stay identical to the synchronous
        ''' signature.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginEditISOModel(request As EditIsoModel.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End methods carry no OperationContract attribute. WCF pairs each one with its Begin
        ''' method by the name after the prefix, so renaming either half alone breaks the pairing.
        ''' The method takes the IAsyncResult that the Begin call returned.
        ''' </summary>
        Function EndEditISOModel(e As System.IAsyncResult) As EditIsoModel.Response

        <OperationContract()>
        Function ProcessModelScript(request As ProcessModelScript.Request) As ProcessModelScript.Response


        ''' <summary>
        ''' The [object] parameter is the caller's state, which comes back as AsyncState on the
        ''' IAsyncResult. The brackets are needed only because Object is a Visual Basic keyword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessModelScript(request As ProcessModelScript.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Visual Basic ignores case in identifiers, so EditISOModel as a method name and
        ''' EditIsoModel as a message namespace can differ in case. WCF takes the operation name
        ''' from the method name exactly as written, so changing its case changes the name clients
        ''' see.
        ''' </summary>
        Function EndProcessModelScript(e As System.IAsyncResult) As ProcessModelScript.Response

        ''' <summary>
        ''' Description: This operation is responsible for deleting a sql vin lookup script
        ''' </summary>
        <OperationContract()>
        Function DeleteModelSqlScript(request As DeleteModelSqlScript.Request) As DeleteModelSqlScript.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteModelSqlScript(request As DeleteModelSqlScript.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndDeleteModelSqlScript(e As System.IAsyncResult) As DeleteModelSqlScript.Response


        ''' <summary>
        ''' Description: This operation is responsible for adding vin lookup scripts
        ''' </summary>
        <OperationContract()>
        Function SaveModelSqlScript(request As SaveModelSqlScript.Request) As SaveModelSqlScript.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveModelSqlScript(request As SaveModelSqlScript.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSaveModelSqlScript(e As System.IAsyncResult) As SaveModelSqlScript.Response

        <OperationContract()>
        Function LoadModelSqlScript(request As LoadModelSqlScript.Request) As LoadModelSqlScript.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadModelSqlScript(request As LoadModelSqlScript.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadModelSqlScript(e As System.IAsyncResult) As LoadModelSqlScript.Response
#End Region

        ''' <summary>
        ''' ProcessIsoUpdate and ProcessIsoMake sit outside the lookup script region but keep the
        ''' same three-method shape. Any change to one signature has to be repeated in its Begin and
        ''' End forms.
        ''' </summary>
        <OperationContract()>
        Function ProcessIsoUpdate(request As ProcessIsoUpdate.Request) As ProcessIsoUpdate.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessIsoUpdate(request As ProcessIsoUpdate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndProcessIsoUpdate(e As System.IAsyncResult) As ProcessIsoUpdate.Response

        <OperationContract()>
        Function ProcessIsoMake(request As ProcessIsoMake.Request) As ProcessIsoMake.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessIsoMake(request As ProcessIsoMake.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndProcessIsoMake(e As System.IAsyncResult) As ProcessIsoMake.Response
        ''' <summary>
        ''' Description: This operation is responsible for loading a list of indicator records based on state, entity, model, indicator key along with the filter field
        ''' </summary>
        <OperationContract()>
        Function LoadIndicators(request As LoadIndicators.Request) As LoadIndicators.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadIndicators(request As LoadIndicators.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadIndicators(e As System.IAsyncResult) As LoadIndicators.Response
        ''' <summary>
        ''' Description: This operation is responsible for loading a list of make objects for a state and entity
        ''' </summary>
        <OperationContract()>
        Function LoadMakes(request As LoadMakes.Request) As LoadMakes.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMakes(request As LoadMakes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadMakes(e As System.IAsyncResult) As LoadMakes.Response
        ''' <summary>
        ''' Description: This operation is responsible for loading a combo list of make and models
        ''' </summary>
        <OperationContract()>
        Function LoadMakeModelLookUpCombo(request As Messages.VinService.LoadMakeModelLookUpCombo.Request) As Messages.VinService.LoadMakeModelLookUpCombo.Response


        ''' <summary>
        ''' The messages are named by their full namespace: the import of that namespace also brings
        ''' in its class LoadMakeModelLookUpCombo, which would hide it.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMakeModelLookUpCombo(request As Messages.VinService.LoadMakeModelLookUpCombo.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadMakeModelLookUpCombo(e As System.IAsyncResult) As Messages.VinService.LoadMakeModelLookUpCombo.Response

        ''' <summary>
        ''' Description: This operation will load vehicle information given certain data points that resulted in match(es)
        ''' </summary>
        <OperationContract()>
        Function VehicleInfoLookup(request As VehicleInfoLookup.Request) As VehicleInfoLookup.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginVehicleInfoLookup(request As VehicleInfoLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndVehicleInfoLookup(e As System.IAsyncResult) As VehicleInfoLookup.Response

        ''' <summary>
        ''' Description: This operation is responsible for loading a get VehicleInfoLookupMappings
        ''' </summary>
        <OperationContract()>
        Function GetVehicleInfoLookupMappings(request As GetVehicleInfoLookupMappings.Request) As GetVehicleInfoLookupMappings.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVehicleInfoLookupMappings(request As GetVehicleInfoLookupMappings.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetVehicleInfoLookupMappings(e As System.IAsyncResult) As GetVehicleInfoLookupMappings.Response

        ''' <summary>
        ''' Description: This operation is responsible for loading a model iso record
        ''' </summary>
        <OperationContract()>
        Function ModelISOLoad(request As ModelISOLoad.Request) As ModelISOLoad.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginModelISOLoad(request As ModelISOLoad.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndModelISOLoad(e As System.IAsyncResult) As ModelISOLoad.Response

        ''' <summary>
        ''' Description: This operation is responsible for saving changes to a model iso record
        ''' </summary>
        <OperationContract()>
        Function ModelISOSave(request As ModelISOSave.Request) As ModelISOSave.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginModelISOSave(request As ModelISOSave.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndModelISOSave(e As System.IAsyncResult) As ModelISOSave.Response

        ''' <summary>
        ''' Description: This operation is responsible for loading next n records of model iso. It will always load records greater than the max key passed in
        ''' </summary>
        <OperationContract()>
        Function ModelISOLoadNextRecords(request As ModelISOLoadNextRecords.Request) As ModelISOLoadNextRecords.Response


        ''' <summary>
        ''' Paging rule for the next page: pass the highest key of the page now shown. For example,
        ''' if the page holds keys 101 to 150, pass 150 and only keys above 150 come back. The
        ''' asynchronous form follows the same rule.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginModelISOLoadNextRecords(request As ModelISOLoadNextRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndModelISOLoadNextRecords(e As System.IAsyncResult) As ModelISOLoadNextRecords.Response

        ''' <summary>
        ''' Description: This operation is responsible for loading previous n records of model iso. It will always load records less than the min key passed in
        ''' </summary>
        <OperationContract()>
        Function ModelISOLoadPrevRecords(request As ModelISOLoadPrevRecords.Request) As ModelISOLoadPrevRecords.Response


        ''' <summary>
        ''' Paging rule for the previous page: pass the lowest key of the page now shown. For
        ''' example, with keys 101 to 150 on screen, pass 101 and only keys below 101 come back.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginModelISOLoadPrevRecords(request As ModelISOLoadPrevRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndModelISOLoadPrevRecords(e As System.IAsyncResult) As ModelISOLoadPrevRecords.Response
        ''' <summary>
        ''' Description: This operation is used to get the ModelISO maintenance Types.
        ''' </summary>
        <OperationContract()>
        Function LoadVehicleInfoLookupTypes(request As LoadVehicleInfoLookupTypes.Request) As LoadVehicleInfoLookupTypes.Response
        ''' <summary>
        ''' Description: This operation is used to get the ModelISO maintenance Types.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadVehicleInfoLookupTypes(request As LoadVehicleInfoLookupTypes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Both forms of LoadVehicleInfoLookupTypes return the same Response type, so client code
        ''' can switch between them without changing how it reads the result.
        ''' </summary>
        Function EndLoadVehicleInfoLookupTypes(e As System.IAsyncResult) As LoadVehicleInfoLookupTypes.Response

        <OperationContract()>
        Function SaveRedbookEntry(request As SaveRedbookEntry.Request) As SaveRedbookEntry.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveRedbookEntry(request As SaveRedbookEntry.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSaveRedbookEntry(e As System.IAsyncResult) As SaveRedbookEntry.Response

        ''' <summary>
        ''' Description:  This operation is responsible for gathering possible symbol/plans given vehicle information
        ''' </summary>
        <OperationContract()>
        Function VehicleSymbolPlanLookup(request As VehicleSymbolPlanLookup.Request) As VehicleSymbolPlanLookup.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginVehicleSymbolPlanLookup(request As VehicleSymbolPlanLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndVehicleSymbolPlanLookup(e As System.IAsyncResult) As VehicleSymbolPlanLookup.Response

        ''' <summary>
        ''' Description: This operation is responsible for loading vehicle lookup results
        ''' </summary>        
        <OperationContract()>
        Function VehicleInfoLookupResultsLoad(request As VehicleInfoLookupResultsLoad.Request) As VehicleInfoLookupResultsLoad.Response

        ''' <summary>
        ''' Description: This operation is responsible for updating the parent quote item entity with selected lookup information
        ''' </summary>        
        <OperationContract()>
        Function UpdateSelectedVehicleInfoLookupInformation(request As UpdateSelectedVehicleInfoLookupInformation.Request) As UpdateSelectedVehicleInfoLookupInformation.Response


        ''' <summary>
        ''' VehicleInfoLookupResultsLoad above is exposed only in synchronous form. This Begin and
        ''' End pair belongs solely to UpdateSelectedVehicleInfoLookupInformation, whose name must
        ''' match exactly for WCF to pair them.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateSelectedVehicleInfoLookupInformation(request As UpdateSelectedVehicleInfoLookupInformation.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndUpdateSelectedVehicleInfoLookupInformation(e As System.IAsyncResult) As UpdateSelectedVehicleInfoLookupInformation.Response
    End Interface
End Namespace
