' A client-side proxy for the IVinService operations. Every synchronous method passes its request
' to the inherited Execute with an operation name, which is the same text as both the method name
' and the IVinService member it implements. It returns Execute's result under the Response type
' paired with that Request. The GetBusinessObject override gives GetBusinessObjectInternal the
' IVinService interface, three fixed strings, an empty Type array and whatever method name it is
' handed. Most of the Begin/End members carry EditorBrowsable Never, and together they fill the
' interface's asynchronous members. The class declares no fields, so it keeps no state of its own
' between calls.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.VinService

Namespace Global.Diamond.Common.Services.Proxies
Public Class VinServiceProxy
    Inherits ProxyBase
    Implements IVinService
    ''' <summary>
    ''' Only methodName changes from one call to the next. The other arguments are literals, so
    ''' every operation gives GetBusinessObjectInternal the same interface type, strings and empty
    ''' Type array.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(methodName As String) As Object
        Return GetBusinessObjectInternal(Of IVinService)("VinService", "Diamond.Services", "Diamond.Services.VinService", methodName, New Type() {})
    End Function
    ''' <summary>
    ''' The request goes to Execute unchanged. In this method GetCurrentMethod.Name evaluates to
    ''' "EditISOModel", which is the same text as the IVinService member named after Implements.
    ''' </summary>
    Public Function EditISOModel(request As EditISOModel.Request) As EditISOModel.Response Implements IVinService.EditISOModel
        Return Execute(Of EditISOModel.Request, EditISOModel.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' EditorBrowsable Never keeps this member out of editor completion lists. It is declared so
    ''' that the class implements the interface's Begin member for EditISOModel.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginEditISOModel(request As EditISOModel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginEditISOModel
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndEditISOModel(e As IAsyncResult) As EditISOModel.Response Implements IVinService.EndEditISOModel
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The type arguments name ProcessModelScript.Request and ProcessModelScript.Response. The
    ''' second one matches this method's declared return type, so the pair must change together if
    ''' either message class is swapped.
    ''' </summary>
    Public Function ProcessModelScript(request As ProcessModelScript.Request) As ProcessModelScript.Response Implements IVinService.ProcessModelScript
        Return Execute(Of ProcessModelScript.Request, ProcessModelScript.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginProcessModelScript(request As ProcessModelScript.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginProcessModelScript
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndProcessModelScript(e As IAsyncResult) As ProcessModelScript.Response Implements IVinService.EndProcessModelScript
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The name comes from reflection, so renaming this method to, say, RemoveModelSqlScript would
    ''' make Execute receive "RemoveModelSqlScript". The Implements clause would still point at
    ''' DeleteModelSqlScript.
    ''' </summary>
    Public Function DeleteModelSqlScript(request As DeleteModelSqlScript.Request) As DeleteModelSqlScript.Response Implements IVinService.DeleteModelSqlScript
        Return Execute(Of DeleteModelSqlScript.Request, DeleteModelSqlScript.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteModelSqlScript(request As DeleteModelSqlScript.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginDeleteModelSqlScript
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteModelSqlScript(e As IAsyncResult) As DeleteModelSqlScript.Response Implements IVinService.EndDeleteModelSqlScript
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Nothing is checked or caught here. A Nothing request reaches Execute as it is, and any
    ''' exception Execute raises goes straight to the caller of SaveModelSqlScript.
    ''' </summary>
    Public Function SaveModelSqlScript(request As SaveModelSqlScript.Request) As SaveModelSqlScript.Response Implements IVinService.SaveModelSqlScript
        Return Execute(Of SaveModelSqlScript.Request, SaveModelSqlScript.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveModelSqlScript(request As SaveModelSqlScript.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginSaveModelSqlScript
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveModelSqlScript(e As IAsyncResult) As SaveModelSqlScript.Response Implements IVinService.EndSaveModelSqlScript
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' "LoadModelSqlScript" is read at run time, not written as a literal. That is why this return
    ''' line matches the other operations' lines except for the type arguments.
    ''' </summary>
    Public Function LoadModelSqlScript(request As LoadModelSqlScript.Request) As LoadModelSqlScript.Response Implements IVinService.LoadModelSqlScript
        Return Execute(Of LoadModelSqlScript.Request, LoadModelSqlScript.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadModelSqlScript(request As LoadModelSqlScript.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginLoadModelSqlScript
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadModelSqlScript(e As IAsyncResult) As LoadModelSqlScript.Response Implements IVinService.EndLoadModelSqlScript
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' For ProcessIsoUpdate the name sent is "ProcessIsoUpdate". The proxy adds nothing to the
    ''' response, so what Execute returns is exactly what the caller gets.
    ''' </summary>
    Public Function ProcessIsoUpdate(request As ProcessIsoUpdate.Request) As ProcessIsoUpdate.Response Implements IVinService.ProcessIsoUpdate
        Return Execute(Of ProcessIsoUpdate.Request, ProcessIsoUpdate.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginProcessIsoUpdate(request As ProcessIsoUpdate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginProcessIsoUpdate
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndProcessIsoUpdate(e As IAsyncResult) As ProcessIsoUpdate.Response Implements IVinService.EndProcessIsoUpdate
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This follows the same forwarding pattern, with the ProcessIsoMake message pair and the
    ''' reflected name "ProcessIsoMake".
    ''' </summary>
    Public Function ProcessIsoMake(request As ProcessIsoMake.Request) As ProcessIsoMake.Response Implements IVinService.ProcessIsoMake
        Return Execute(Of ProcessIsoMake.Request, ProcessIsoMake.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginProcessIsoMake(request As ProcessIsoMake.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginProcessIsoMake
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndProcessIsoMake(e As IAsyncResult) As ProcessIsoMake.Response Implements IVinService.EndProcessIsoMake
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' LoadIndicators passes its request on unchanged. The Request and Response type arguments must
    ''' stay the LoadIndicators pair so that the result matches the declared LoadIndicators.Response
    ''' return type.
    ''' </summary>
    Public Function LoadIndicators(request As LoadIndicators.Request) As LoadIndicators.Response Implements IVinService.LoadIndicators
        Return Execute(Of LoadIndicators.Request, LoadIndicators.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadIndicators(request As LoadIndicators.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginLoadIndicators
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadIndicators(e As IAsyncResult) As LoadIndicators.Response Implements IVinService.EndLoadIndicators
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name is "LoadMakes". Because the proxy keeps no state, two LoadMakes calls
    ''' share nothing at this level beyond what ProxyBase may hold.
    ''' </summary>
    Public Function LoadMakes(request As LoadMakes.Request) As LoadMakes.Response Implements IVinService.LoadMakes
        Return Execute(Of LoadMakes.Request, LoadMakes.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadMakes(request As LoadMakes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginLoadMakes
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadMakes(e As IAsyncResult) As LoadMakes.Response Implements IVinService.EndLoadMakes
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Even for this long operation name, reflection returns the full text
    ''' "LoadMakeModelLookUpCombo" with its casing, and that exact string is what reaches Execute.
    ''' </summary>
    Public Function LoadMakeModelLookUpCombo(request As LoadMakeModelLookUpCombo.Request) As LoadMakeModelLookUpCombo.Response Implements IVinService.LoadMakeModelLookUpCombo
        Return Execute(Of LoadMakeModelLookUpCombo.Request, LoadMakeModelLookUpCombo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadMakeModelLookUpCombo(request As LoadMakeModelLookUpCombo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginLoadMakeModelLookUpCombo
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadMakeModelLookUpCombo(e As IAsyncResult) As LoadMakeModelLookUpCombo.Response Implements IVinService.EndLoadMakeModelLookUpCombo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This method carries the System.ServiceModel OperationContract attribute, unlike the
    ''' operations above it. The forwarding inside still goes through Execute in the same way.
    ''' </summary>
    <OperationContract()>
    Public Function VehicleInfoLookup(request As VehicleInfoLookup.Request) As VehicleInfoLookup.Response Implements IVinService.VehicleInfoLookup
        ' Here GetCurrentMethod.Name gives "VehicleInfoLookup", paired with the VehicleInfoLookup
        ' Request and Response types, and the request is passed on without changes.
        Return Execute(Of VehicleInfoLookup.Request, VehicleInfoLookup.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginVehicleInfoLookup(request As VehicleInfoLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginVehicleInfoLookup
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndVehicleInfoLookup(e As IAsyncResult) As VehicleInfoLookup.Response Implements IVinService.EndVehicleInfoLookup
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This method also has the OperationContract attribute. It forwards as
    ''' "GetVehicleInfoLookupMappings" with its own message pair.
    ''' </summary>
    <OperationContract()>
    Public Function GetVehicleInfoLookupMappings(request As GetVehicleInfoLookupMappings.Request) As GetVehicleInfoLookupMappings.Response Implements IVinService.GetVehicleInfoLookupMappings
        Return Execute(Of GetVehicleInfoLookupMappings.Request, GetVehicleInfoLookupMappings.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginGetVehicleInfoLookupMappings(request As GetVehicleInfoLookupMappings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginGetVehicleInfoLookupMappings
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndGetVehicleInfoLookupMappings(e As IAsyncResult) As GetVehicleInfoLookupMappings.Response Implements IVinService.EndGetVehicleInfoLookupMappings
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' ModelISOLoad sends the name "ModelISOLoad". The neighbouring ModelISO operations each use
    ''' their own Request/Response classes, so the type arguments must not be copied between them
    ''' unchanged.
    ''' </summary>
    Public Function ModelISOLoad(request As ModelISOLoad.Request) As ModelISOLoad.Response Implements IVinService.ModelISOLoad
        Return Execute(Of ModelISOLoad.Request, ModelISOLoad.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginModelISOLoad(request As ModelISOLoad.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginModelISOLoad
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndModelISOLoad(e As IAsyncResult) As ModelISOLoad.Response Implements IVinService.EndModelISOLoad
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' For ModelISOSave the name sent is "ModelISOSave". Like every operation here, the response
    ''' object comes entirely from Execute.
    ''' </summary>
    Public Function ModelISOSave(request As ModelISOSave.Request) As ModelISOSave.Response Implements IVinService.ModelISOSave
        Return Execute(Of ModelISOSave.Request, ModelISOSave.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginModelISOSave(request As ModelISOSave.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginModelISOSave
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndModelISOSave(e As IAsyncResult) As ModelISOSave.Response Implements IVinService.EndModelISOSave
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name "ModelISOLoadNextRecords" differs from ModelISOLoadPrevRecords below only
    ''' by the middle word. A copy-paste that leaves the wrong type arguments would still send this
    ''' method's own name.
    ''' </summary>
    Public Function ModelISOLoadNextRecords(request As ModelISOLoadNextRecords.Request) As ModelISOLoadNextRecords.Response Implements IVinService.ModelISOLoadNextRecords
        Return Execute(Of ModelISOLoadNextRecords.Request, ModelISOLoadNextRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginModelISOLoadNextRecords(request As ModelISOLoadNextRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginModelISOLoadNextRecords
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndModelISOLoadNextRecords(e As IAsyncResult) As ModelISOLoadNextRecords.Response Implements IVinService.EndModelISOLoadNextRecords
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This forwards as "ModelISOLoadPrevRecords". The request reaches Execute as given, and
    ''' nothing is cached between it and the NextRecords call above.
    ''' </summary>
    Public Function ModelISOLoadPrevRecords(request As ModelISOLoadPrevRecords.Request) As ModelISOLoadPrevRecords.Response Implements IVinService.ModelISOLoadPrevRecords
        Return Execute(Of ModelISOLoadPrevRecords.Request, ModelISOLoadPrevRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginModelISOLoadPrevRecords(request As ModelISOLoadPrevRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginModelISOLoadPrevRecords
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndModelISOLoadPrevRecords(e As IAsyncResult) As ModelISOLoadPrevRecords.Response Implements IVinService.EndModelISOLoadPrevRecords
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' LoadVehicleInfoLookupTypes uses the same pattern, with the reflected name and its own
    ''' Request/Response pair.
    ''' </summary>
    Public Function LoadVehicleInfoLookupTypes(request As LoadVehicleInfoLookupTypes.Request) As LoadVehicleInfoLookupTypes.Response Implements IVinService.LoadVehicleInfoLookupTypes
        Return Execute(Of LoadVehicleInfoLookupTypes.Request, LoadVehicleInfoLookupTypes.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadVehicleInfoLookupTypes(request As LoadVehicleInfoLookupTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginLoadVehicleInfoLookupTypes
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadVehicleInfoLookupTypes(e As IAsyncResult) As LoadVehicleInfoLookupTypes.Response Implements IVinService.EndLoadVehicleInfoLookupTypes
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Unlike every other operation here, the name is a string literal and is not read by
    ''' reflection. It equals the method name now, but renaming the method would leave
    ''' "SaveRedbookEntry" unchanged, so the literal has to be kept in step by hand.
    ''' </summary>
    Public Function SaveRedbookEntry(request As SaveRedbookEntry.Request) As SaveRedbookEntry.Response Implements IVinService.SaveRedbookEntry
        Return Execute(Of SaveRedbookEntry.Request, SaveRedbookEntry.Response)(request, "SaveRedbookEntry")
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveRedbookEntry(request As SaveRedbookEntry.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginSaveRedbookEntry
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveRedbookEntry(e As IAsyncResult) As SaveRedbookEntry.Response Implements IVinService.EndSaveRedbookEntry
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This method carries OperationContract, and it forwards as "VehicleSymbolPlanLookup" with its
    ''' matching Request and Response types.
    ''' </summary>
    <OperationContract()>
    Public Function VehicleSymbolPlanLookup(request As VehicleSymbolPlanLookup.Request) As VehicleSymbolPlanLookup.Response Implements IVinService.VehicleSymbolPlanLookup
        Return Execute(Of VehicleSymbolPlanLookup.Request, VehicleSymbolPlanLookup.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginVehicleSymbolPlanLookup(request As VehicleSymbolPlanLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginVehicleSymbolPlanLookup
        Throw New NotImplementedException()
    End Function
    Public Function EndVehicleSymbolPlanLookup(e As IAsyncResult) As VehicleSymbolPlanLookup.Response Implements IVinService.EndVehicleSymbolPlanLookup
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This method carries OperationContract and forwards its request as
    ''' "VehicleInfoLookupResultsLoad", returning what Execute returns.
    ''' </summary>
    <OperationContract()>
    Public Function VehicleInfoLookupResultsLoad(request As VehicleInfoLookupResultsLoad.Request) As VehicleInfoLookupResultsLoad.Response Implements IVinService.VehicleInfoLookupResultsLoad
        Return Execute(Of VehicleInfoLookupResultsLoad.Request, VehicleInfoLookupResultsLoad.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' This is the last operation. It follows the same pattern, with the name
    ''' "UpdateSelectedVehicleInfoLookupInformation" taken from the method itself and the matching
    ''' message pair as type arguments.
    ''' </summary>
    <OperationContract()>
    Public Function UpdateSelectedVehicleInfoLookupInformation(request As UpdateSelectedVehicleInfoLookupInformation.Request) As UpdateSelectedVehicleInfoLookupInformation.Response Implements IVinService.UpdateSelectedVehicleInfoLookupInformation
        Return Execute(Of UpdateSelectedVehicleInfoLookupInformation.Request, UpdateSelectedVehicleInfoLookupInformation.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginUpdateSelectedVehicleInfoLookupInformation(request As UpdateSelectedVehicleInfoLookupInformation.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVinService.BeginUpdateSelectedVehicleInfoLookupInformation
        Throw New NotImplementedException()
    End Function
    Public Function EndUpdateSelectedVehicleInfoLookupInformation(e As IAsyncResult) As UpdateSelectedVehicleInfoLookupInformation.Response Implements IVinService.EndUpdateSelectedVehicleInfoLookupInformation
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
