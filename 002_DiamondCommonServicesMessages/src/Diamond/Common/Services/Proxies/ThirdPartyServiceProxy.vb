' Client-side proxy for IThirdPartyService. Each synchronous operation passes its request,
' unchanged, to the inherited generic Execute and returns what Execute gives back. Execute is
' typed with that operation's own Request and Response classes and is given the operation's name.
' The name is read at run time from MethodBase.GetCurrentMethod, except in
' OrderTransUnionDriverRiskAlertReport, which passes a literal string. GetBusinessObject gives
' ProxyBase the same three fixed strings on every call, with only the method name varying. All the
' Begin/End members throw NotImplementedException, so results come only from the synchronous
' methods.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Interfaces.ThirdParty
Imports Diamond.Common.Services.Messages.ThirdPartyService.BatchQueue
Imports Diamond.Common.Services.Messages.ThirdPartyService.Valuation.ValuationReturn
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessCLUEAuto
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadTransUnionTransmissions
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessTUNAVehicleHistory
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport
Imports Diamond.Common.Services.Messages.ThirdPartyService.PerformTUNAEchoTest
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessCLUEProperty
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderTransUnionDriverRiskAlertReport
Imports Diamond.Common.Services.Messages.ThirdPartyService.UpdateAndProduceRVPImports
Imports Diamond.Common.Services.Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport
Imports Diamond.Common.Services.Messages.ThirdPartyService.LoadViewReportsScreenData
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessNCF
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessVeriskIIXMVR
Imports Diamond.Common.Services.Messages.ThirdPartyService.ProcessMVR
Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ThirdPartyServiceProxy : Inherits ProxyBase : Implements IThirdPartyService

        ''' <summary>
        ''' Overrides the ProxyBase hook. Between calls only methodName changes; the interface type
        ''' argument, the three strings and the empty Type array stay fixed, so every operation in
        ''' this class differs only by the name it passes.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The generic argument is IThirdPartyService, the same interface this class
            ' implements. An empty Type array is passed rather than Nothing, and the result is
            ' returned typed only as Object.
            Return GetBusinessObjectInternal(Of IThirdPartyService)("ThirdPartyService", "Diamond.Services", "Diamond.Services.ThirdPartyService", methodName, New Type() {})
        End Function

#Region "Valuation"

        ''' <summary>
        ''' Forwards the request to Execute without validating it or checking for Nothing, so a
        ''' Nothing request reaches Execute as Nothing. Whatever Execute returns, or throws, passes
        ''' straight back to the caller.
        ''' </summary>
        Public Function ValuationStart(request As Messages.ThirdPartyService.Valuation.ValuationStart.Request) As Messages.ThirdPartyService.Valuation.ValuationStart.Response Implements Interfaces.IThirdPartyService.ValuationStart
            ' The Request and Response types are written out in full. Several imported namespaces
            ' each contain types named Request and Response, so the short names would be
            ' ambiguous. GetCurrentMethod().Name yields "ValuationStart" here, so the string
            ' follows the method if it is renamed.
            Return Execute(Of Messages.ThirdPartyService.Valuation.ValuationStart.Request, Messages.ThirdPartyService.Valuation.ValuationStart.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The parameter [object] is bracketed because Object is a VB keyword. Neither it nor
        ''' callback is read, because the body throws at once.
        ''' </summary>
        Public Function BeginValuationStart(request As Messages.ThirdPartyService.Valuation.ValuationStart.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginValuationStart
            ' Every call ends here with NotImplementedException before any callback could run. No
            ' IAsyncResult is ever produced for EndValuationStart to consume.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This pair carries no EditorBrowsable attribute, unlike the other Begin/End pairs in this
        ''' class, so it stays visible in IntelliSense.
        ''' </summary>
        Public Function EndValuationStart(e As IAsyncResult) As Messages.ThirdPartyService.Valuation.ValuationStart.Response Implements Interfaces.IThirdPartyService.EndValuationStart
            ' Throws for any argument, including Nothing. A caller needing a ValuationStart
            ' response must use the synchronous method.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards in the same way as ValuationStart, passing the name "ValuationReturn". Its
        ''' namespace is imported as well, but the types stay fully qualified because Request and
        ''' Response alone would be ambiguous.
        ''' </summary>
        Public Function ValuationReturn(request As Messages.ThirdPartyService.Valuation.ValuationReturn.Request) As Messages.ThirdPartyService.Valuation.ValuationReturn.Response Implements Interfaces.IThirdPartyService.ValuationReturn
            ' If both Valuation operations are changed, each must keep its own Request/Response
            ' pair. The type arguments are what distinguish the two calls, together with the name
            ' string.
            Return Execute(Of Messages.ThirdPartyService.Valuation.ValuationReturn.Request, Messages.ThirdPartyService.Valuation.ValuationReturn.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function BeginValuationReturn(request As Messages.ThirdPartyService.Valuation.ValuationReturn.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginValuationReturn
            ' Throws unconditionally, so the synchronous ValuationReturn is the only path that
            ' returns a response.
            Throw New NotImplementedException()
        End Function

        Public Function EndValuationReturn(e As IAsyncResult) As Messages.ThirdPartyService.Valuation.ValuationReturn.Response Implements Interfaces.IThirdPartyService.EndValuationReturn
            ' Throws for every argument. No Begin call in this class can produce a result for it.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No Begin/End methods in this class implement an asynchronous form of
        ''' PPCLookupByLocation; it is reachable only synchronously.
        ''' </summary>
        Public Function PPCLookupByLocation(request As Messages.ThirdPartyService.PPCLookupByLocation.Request) As Messages.ThirdPartyService.PPCLookupByLocation.Response Implements Interfaces.IThirdPartyService.PPCLookupByLocation
            ' The name string passed is "PPCLookupByLocation", taken from this method's own
            ' metadata at the moment of the call.
            Return Execute(Of Messages.ThirdPartyService.PPCLookupByLocation.Request, Messages.ThirdPartyService.PPCLookupByLocation.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' A separate interface operation with its own message types. Execute therefore receives a
        ''' different name, "PPCLookupByLocationResearchMode", and different type arguments from the
        ''' plain location lookup.
        ''' </summary>
        Public Function PPCLookupByLocationResearchMode(request As Messages.ThirdPartyService.PPCLookupByLocationResearchMode.Request) As Messages.ThirdPartyService.PPCLookupByLocationResearchMode.Response Implements Interfaces.IThirdPartyService.PPCLookupByLocationResearchMode
            ' Request and response are passed through untouched; any difference from
            ' PPCLookupByLocation comes from the message types and the name, not from this method.
            Return Execute(Of Messages.ThirdPartyService.PPCLookupByLocationResearchMode.Request, Messages.ThirdPartyService.PPCLookupByLocationResearchMode.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "eLink Shop ISO"

        ''' <summary>
        ''' Synchronous form of the ISOPassportLookup operation; it returns the Execute result
        ''' directly.
        ''' </summary>
        Public Function ISOPassportLookup(request As Messages.ThirdPartyService.ISOPassportLookup.Request) As Messages.ThirdPartyService.ISOPassportLookup.Response Implements Interfaces.IThirdPartyService.ISOPassportLookup
            ' The string passed is "ISOPassportLookup". Renaming the method changes it
            ' automatically, because it is read by reflection.
            Return Execute(Of Messages.ThirdPartyService.ISOPassportLookup.Request, Messages.ThirdPartyService.ISOPassportLookup.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never only hides the member from IntelliSense. It stays public and
        ''' callable through the interface.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginISOPassportLookup(request As Messages.ThirdPartyService.ISOPassportLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginISOPassportLookup
            ' Throws on every call; the callback and state arguments are ignored.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndISOPassportLookup(e As IAsyncResult) As Messages.ThirdPartyService.ISOPassportLookup.Response Implements Interfaces.IThirdPartyService.EndISOPassportLookup
            ' Throws regardless of the IAsyncResult given, since no Begin call ever returns one.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards to Execute with the name "ISORiskCheckPointOfSaleLookup" and that operation's
        ''' own Request/Response types.
        ''' </summary>
        Public Function ISORiskCheckPointOfSaleLookup(request As Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Request) As Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Response Implements Interfaces.IThirdPartyService.ISORiskCheckPointOfSaleLookup
            Return Execute(Of Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Request, Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense but still public, because the interface requires it.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginISORiskCheckPointOfSaleLookup(request As Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginISORiskCheckPointOfSaleLookup
            ' Throws NotImplementedException; only ISORiskCheckPointOfSaleLookup yields a result.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndISORiskCheckPointOfSaleLookup(e As IAsyncResult) As Messages.ThirdPartyService.ISORiskCheckPointOfSaleLookup.Response Implements Interfaces.IThirdPartyService.EndISORiskCheckPointOfSaleLookup
            ' Throws for every argument, including Nothing.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "BatchQueue"

        ''' <summary>
        ''' The method BatchQueue has the same name as the imported BatchQueue message namespace.
        ''' Inside the class the bare name refers to this method, which is another reason the
        ''' message types use the full Messages.ThirdPartyService.BatchQueue path.
        ''' </summary>
        Public Function BatchQueue(request As Messages.ThirdPartyService.BatchQueue.Request) As Messages.ThirdPartyService.BatchQueue.Response Implements Interfaces.IThirdPartyService.BatchQueue
            ' Execute receives "BatchQueue" as the name. The request object is handed over as it
            ' is and is not copied here.
            Return Execute(Of Messages.ThirdPartyService.BatchQueue.Request, Messages.ThirdPartyService.BatchQueue.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginBatchQueue(request As Messages.ThirdPartyService.BatchQueue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginBatchQueue
            ' Throws unconditionally; batch requests go through the synchronous BatchQueue only.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndBatchQueue(e As IAsyncResult) As Messages.ThirdPartyService.BatchQueue.Response Implements Interfaces.IThirdPartyService.EndBatchQueue
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "InteractiveInterface"
        ''' <summary>
        ''' Forwards an interactive request to Execute with the name "InteractiveRequest" and
        ''' returns the response as given.
        ''' </summary>
        Public Function InteractiveRequest(request As Messages.ThirdPartyService.InteractiveRequest.Request) As Messages.ThirdPartyService.InteractiveRequest.Response Implements Interfaces.IThirdPartyService.InteractiveRequest
            Return Execute(Of Messages.ThirdPartyService.InteractiveRequest.Request, Messages.ThirdPartyService.InteractiveRequest.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginInteractiveRequest(request As Messages.ThirdPartyService.InteractiveRequest.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginInteractiveRequest
            ' Throws NotImplementedException whatever is passed.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndInteractiveRequest(e As IAsyncResult) As Messages.ThirdPartyService.InteractiveRequest.Response Implements Interfaces.IThirdPartyService.EndInteractiveRequest
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "OrderMvr"

        ''' <summary>
        ''' OrderMvr and ProcessMVR are separate interface operations. Each has its own namespace of
        ''' message types, and they are not interchangeable as Execute type arguments.
        ''' </summary>
        Public Function OrderMvr(request As Messages.ThirdPartyService.OrderMvr.Request) As Messages.ThirdPartyService.OrderMvr.Response Implements Interfaces.IThirdPartyService.OrderMvr
            ' The name passed is "OrderMvr", with the casing of this method's declaration.
            Return Execute(Of Messages.ThirdPartyService.OrderMvr.Request, Messages.ThirdPartyService.OrderMvr.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginOrderMvr(request As Messages.ThirdPartyService.OrderMvr.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderMvr
            ' Throws on every call; callback and state are never used.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndOrderMvr(e As IAsyncResult) As Messages.ThirdPartyService.OrderMvr.Response Implements Interfaces.IThirdPartyService.EndOrderMvr
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "OrderClueAuto"

        ''' <summary>
        ''' OrderClueAuto is distinct from ProcessCLUEAuto further down. Each passes its own name
        ''' and its own message types to Execute.
        ''' </summary>
        Public Function OrderClueAuto(request As Messages.ThirdPartyService.OrderClueAuto.Request) As Messages.ThirdPartyService.OrderClueAuto.Response Implements Interfaces.IThirdPartyService.OrderClueAuto
            Return Execute(Of Messages.ThirdPartyService.OrderClueAuto.Request, Messages.ThirdPartyService.OrderClueAuto.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginOrderClueAuto(request As Messages.ThirdPartyService.OrderClueAuto.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderClueAuto
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndOrderClueAuto(e As IAsyncResult) As Messages.ThirdPartyService.OrderClueAuto.Response Implements Interfaces.IThirdPartyService.EndOrderClueAuto
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "OrderCreditReport"

        ''' <summary>
        ''' Forwards a credit report order to Execute under the name "OrderCreditReport".
        ''' </summary>
        Public Function OrderCreditReport(request As Messages.ThirdPartyService.OrderCreditReport.Request) As Messages.ThirdPartyService.OrderCreditReport.Response Implements Interfaces.IThirdPartyService.OrderCreditReport
            Return Execute(Of Messages.ThirdPartyService.OrderCreditReport.Request, Messages.ThirdPartyService.OrderCreditReport.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginOrderCreditReport(request As Messages.ThirdPartyService.OrderCreditReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderCreditReport
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndOrderCreditReport(e As IAsyncResult) As Messages.ThirdPartyService.OrderCreditReport.Response Implements Interfaces.IThirdPartyService.EndOrderCreditReport
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "OrderTUNACreditReport"
        ''' <summary>
        ''' A separate operation from OrderCreditReport, with its own message namespace. Execute
        ''' receives "OrderTUNACreditReport".
        ''' </summary>
        Public Function OrderTUNACreditReport(request As Messages.ThirdPartyService.OrderTUNACreditReport.Request) As Messages.ThirdPartyService.OrderTUNACreditReport.Response Implements Interfaces.IThirdPartyService.OrderTUNACreditReport
            Return Execute(Of Messages.ThirdPartyService.OrderTUNACreditReport.Request, Messages.ThirdPartyService.OrderTUNACreditReport.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' It sits in the same region, but it is a separate operation with its own message types.
        ''' No Begin/End methods for it appear in this class, so it is reachable only synchronously.
        ''' </summary>
        Public Function PerformTUNAEchoTest(request As Messages.ThirdPartyService.PerformTUNAEchoTest.Request) As Messages.ThirdPartyService.PerformTUNAEchoTest.Response Implements Interfaces.IThirdPartyService.PerformTUNAEchoTest
            ' The name passed is "PerformTUNAEchoTest", matching the imported PerformTUNAEchoTest
            ' namespace that holds its message types.
            Return Execute(Of Messages.ThirdPartyService.PerformTUNAEchoTest.Request, Messages.ThirdPartyService.PerformTUNAEchoTest.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginOrderTUNACreditReport(request As Messages.ThirdPartyService.OrderTUNACreditReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderTUNACreditReport
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndOrderTUNACreditReport(e As IAsyncResult) As Messages.ThirdPartyService.OrderTUNACreditReport.Response Implements Interfaces.IThirdPartyService.EndOrderTUNACreditReport
            ' Throws NotImplementedException; the synchronous OrderTUNACreditReport is the only
            ' working path.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Order TransUnionDriverRiskAlertReport"
        ''' <summary>
        ''' This operation is reachable only synchronously; no Begin/End methods for it are declared
        ''' in this class.
        ''' </summary>
        Public Function OrderTransUnionDriverRiskAlertReport(request As Messages.ThirdPartyService.OrderTransUnionDriverRiskAlertReport.Request) As Messages.ThirdPartyService.OrderTransUnionDriverRiskAlertReport.Response Implements Interfaces.IThirdPartyService.OrderTransUnionDriverRiskAlertReport
            ' Passes the literal "OrderTransUnionDriverRiskAlertReport" instead of reading the
            ' name by reflection. The result is the same string, but renaming the method would not
            ' change it, so the literal has to be edited by hand to stay in step.
            Return Execute(Of Messages.ThirdPartyService.OrderTransUnionDriverRiskAlertReport.Request, Messages.ThirdPartyService.OrderTransUnionDriverRiskAlertReport.Response)(request, "OrderTransUnionDriverRiskAlertReport")
        End Function
#End Region

#Region "LoadTransUnionTransmissions"

        ''' <summary>
        ''' Synchronous only, like the other operations in this class that have no Begin/End
        ''' members.
        ''' </summary>
        Public Function LoadTransUnionTransmissions(request As Messages.ThirdPartyService.LoadTransUnionTransmissions.Request) As Messages.ThirdPartyService.LoadTransUnionTransmissions.Response Implements Interfaces.IThirdPartyService.LoadTransUnionTransmissions
            ' Execute receives "LoadTransUnionTransmissions" and that operation's own
            ' Request/Response types.
            Return Execute(Of Messages.ThirdPartyService.LoadTransUnionTransmissions.Request, Messages.ThirdPartyService.LoadTransUnionTransmissions.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "OrderTUNAVehicleHistoryReport"
        ''' <summary>
        ''' Forwards a vehicle history report order under the name "OrderTUNAVehicleHistoryReport".
        ''' </summary>
        Public Function OrderTUNAVehicleHistoryReport(request As Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Request) As Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Response Implements Interfaces.IThirdPartyService.OrderTUNAVehicleHistoryReport
            Return Execute(Of Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Request, Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginOrderTUNAVehicleHistoryReport(request As Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderTUNAVehicleHistoryReport
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndOrderTUNAVehicleHistoryReport(e As IAsyncResult) As Messages.ThirdPartyService.OrderTUNAVehicleHistoryReport.Response Implements Interfaces.IThirdPartyService.EndOrderTUNAVehicleHistoryReport
            ' Throws regardless of the IAsyncResult passed.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "ProcessTUNAVehicleHistory"

        ''' <summary>
        ''' Separate from OrderTUNAVehicleHistoryReport, with its own message types. Execute
        ''' receives "ProcessTUNAVehicleHistory".
        ''' </summary>
        Public Function ProcessTUNAVehicleHistory(request As Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Request) As Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Response Implements Interfaces.IThirdPartyService.ProcessTUNAVehicleHistory
            Return Execute(Of Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Request, Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessTUNAVehicleHistory(request As Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessTUNAVehicleHistory
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessTUNAVehicleHistory(e As IAsyncResult) As Messages.ThirdPartyService.ProcessTUNAVehicleHistory.Response Implements Interfaces.IThirdPartyService.EndProcessTUNAVehicleHistory
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "OrderTransUnionRVPDriverSearchReport & LoadTransUnionRVPImportedDrivers"
        ''' <summary>
        ''' The first of the two operations grouped in this region. Each forwards on its own, and
        ''' nothing here links the two calls or enforces an order between them.
        ''' </summary>
        Public Function OrderTransUnionRVPDriverSearchReport(request As Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Request) As Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Response Implements Interfaces.IThirdPartyService.OrderTransUnionRVPDriverSearchReport
            ' The name passed is "OrderTransUnionRVPDriverSearchReport".
            Return Execute(Of Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Request, Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The trailing underscore is explicit line continuation joining the attribute to the
        ''' declaration. Other regions leave it out and rely on implicit continuation, with the same
        ''' effect.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginOrderTransUnionRVPDriverSearchReport(request As Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginOrderTransUnionRVPDriverSearchReport
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndOrderTransUnionRVPDriverSearchReport(e As IAsyncResult) As Messages.ThirdPartyService.OrderTransUnionRVPDriverSearchReport.Response Implements Interfaces.IThirdPartyService.EndOrderTransUnionRVPDriverSearchReport
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards under the name "LoadTransUnionRVPImportedDrivers", with its own
        ''' Request/Response types.
        ''' </summary>
        Public Function LoadTransUnionRVPImportedDrivers(request As Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Request) As Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Response Implements Interfaces.IThirdPartyService.LoadTransUnionRVPImportedDrivers
            Return Execute(Of Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Request, Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadTransUnionRVPImportedDrivers(request As Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginLoadTransUnionRVPImportedDrivers
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadTransUnionRVPImportedDrivers(e As IAsyncResult) As Messages.ThirdPartyService.LoadTransUnionRVPImportedDrivers.Response Implements Interfaces.IThirdPartyService.EndLoadTransUnionRVPImportedDrivers
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "UpdateAndProduceRVPImports & ProcessTransUnionRVPDriverSearch"

        ''' <summary>
        ''' Forwards under the name "UpdateAndProduceRVPImports". The two operations in this region
        ''' are independent calls to Execute.
        ''' </summary>
        Public Function UpdateAndProduceRVPImports(request As Messages.ThirdPartyService.UpdateAndProduceRVPImports.Request) As Messages.ThirdPartyService.UpdateAndProduceRVPImports.Response Implements Interfaces.IThirdPartyService.UpdateAndProduceRVPImports
            Return Execute(Of Messages.ThirdPartyService.UpdateAndProduceRVPImports.Request, Messages.ThirdPartyService.UpdateAndProduceRVPImports.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginUpdateAndProduceRVPImports(request As Messages.ThirdPartyService.UpdateAndProduceRVPImports.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginUpdateAndProduceRVPImports
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndUpdateAndProduceRVPImports(e As IAsyncResult) As Messages.ThirdPartyService.UpdateAndProduceRVPImports.Response Implements Interfaces.IThirdPartyService.EndUpdateAndProduceRVPImports
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards under the name "ProcessTransUnionRVPDriverSearch". This operation is distinct
        ''' from OrderTransUnionRVPDriverSearchReport and uses different message types.
        ''' </summary>
        Public Function ProcessTransUnionRVPDriverSearch(request As Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Request) As Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Response Implements Interfaces.IThirdPartyService.ProcessTransUnionRVPDriverSearch
            Return Execute(Of Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Request, Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginProcessTransUnionRVPDriverSearch(request As Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessTransUnionRVPDriverSearch
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndProcessTransUnionRVPDriverSearch(e As IAsyncResult) As Messages.ThirdPartyService.ProcessTransUnionRVPDriverSearch.Response Implements Interfaces.IThirdPartyService.EndProcessTransUnionRVPDriverSearch
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadViewReportsScreenData"

        ''' <summary>
        ''' Forwards under the name "LoadViewReportsScreenData" and returns the response unchanged.
        ''' </summary>
        Public Function LoadViewReportsScreenData(request As Messages.ThirdPartyService.LoadViewReportsScreenData.Request) As Messages.ThirdPartyService.LoadViewReportsScreenData.Response Implements Interfaces.IThirdPartyService.LoadViewReportsScreenData
            Return Execute(Of Messages.ThirdPartyService.LoadViewReportsScreenData.Request, Messages.ThirdPartyService.LoadViewReportsScreenData.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadViewReportsScreenData(request As Messages.ThirdPartyService.LoadViewReportsScreenData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginLoadViewReportsScreenData
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadViewReportsScreenData(e As IAsyncResult) As Messages.ThirdPartyService.LoadViewReportsScreenData.Response Implements Interfaces.IThirdPartyService.EndLoadViewReportsScreenData
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "ProcessMVR"
        ''' <summary>
        ''' Declared without an access modifier; a Function in a VB class defaults to Public, so its
        ''' accessibility matches the other operations.
        ''' </summary>
        Function ProcessMVR(request As Messages.ThirdPartyService.ProcessMVR.Request) As Messages.ThirdPartyService.ProcessMVR.Response Implements Interfaces.IThirdPartyService.ProcessMVR
            ' Execute receives "ProcessMVR", which is distinct from "OrderMvr" above.
            Return Execute(Of Messages.ThirdPartyService.ProcessMVR.Request, Messages.ThirdPartyService.ProcessMVR.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member also has no modifier, so it is Public by default, and it is hidden from
        ''' IntelliSense.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginProcessMVR(request As Messages.ThirdPartyService.ProcessMVR.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessMVR
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndProcessMVR(e As IAsyncResult) As Messages.ThirdPartyService.ProcessMVR.Response Implements Interfaces.IThirdPartyService.EndProcessMVR
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "ProcessVeriskIIXMVR"
        ''' <summary>
        ''' Explicitly Public, while its Begin/End pair below relies on the default; both end up
        ''' with the same accessibility.
        ''' </summary>
        Public Function ProcessVeriskIIXMVR(request As Messages.ThirdPartyService.ProcessVeriskIIXMVR.Request) As Messages.ThirdPartyService.ProcessVeriskIIXMVR.Response Implements Interfaces.IThirdPartyService.ProcessVeriskIIXMVR
            ' The name passed is "ProcessVeriskIIXMVR".
            Return Execute(Of Messages.ThirdPartyService.ProcessVeriskIIXMVR.Request, Messages.ThirdPartyService.ProcessVeriskIIXMVR.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginProcessVeriskIIXMVR(request As Messages.ThirdPartyService.ProcessVeriskIIXMVR.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessVeriskIIXMVR
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndProcessVeriskIIXMVR(e As IAsyncResult) As Messages.ThirdPartyService.ProcessVeriskIIXMVR.Response Implements Interfaces.IThirdPartyService.EndProcessVeriskIIXMVR
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "ProcessCLUEAuto"

        ''' <summary>
        ''' Forwards under the name "ProcessCLUEAuto", separate from OrderClueAuto.
        ''' </summary>
        Public Function ProcessCLUEAuto(request As Messages.ThirdPartyService.ProcessCLUEAuto.Request) As Messages.ThirdPartyService.ProcessCLUEAuto.Response Implements Interfaces.IThirdPartyService.ProcessCLUEAuto
            Return Execute(Of Messages.ThirdPartyService.ProcessCLUEAuto.Request, Messages.ThirdPartyService.ProcessCLUEAuto.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginProcessCLUEAuto(request As Messages.ThirdPartyService.ProcessCLUEAuto.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessCLUEAuto
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndProcessCLUEAuto(e As IAsyncResult) As Messages.ThirdPartyService.ProcessCLUEAuto.Response Implements Interfaces.IThirdPartyService.EndProcessCLUEAuto
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "ProcessCLUEProperty"

        ''' <summary>
        ''' Forwards under the name "ProcessCLUEProperty", using that operation's own message types.
        ''' </summary>
        Public Function ProcessCLUEProperty(request As Messages.ThirdPartyService.ProcessCLUEProperty.Request) As Messages.ThirdPartyService.ProcessCLUEProperty.Response Implements Interfaces.IThirdPartyService.ProcessCLUEProperty
            Return Execute(Of Messages.ThirdPartyService.ProcessCLUEProperty.Request, Messages.ThirdPartyService.ProcessCLUEProperty.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginProcessCLUEProperty(request As Messages.ThirdPartyService.ProcessCLUEProperty.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessCLUEProperty
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndProcessCLUEProperty(e As IAsyncResult) As Messages.ThirdPartyService.ProcessCLUEProperty.Response Implements Interfaces.IThirdPartyService.EndProcessCLUEProperty
            ' Throws for every argument.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "ProcessNCF"
        ''' <summary>
        ''' Forwards under the name "ProcessNCF"; with GetCurrentMethod().Name this is the exact
        ''' string "ProcessNCF".
        ''' </summary>
        Public Function ProcessNCF(request As Messages.ThirdPartyService.ProcessNCF.Request) As Messages.ThirdPartyService.ProcessNCF.Response Implements Interfaces.IThirdPartyService.ProcessNCF
            Return Execute(Of Messages.ThirdPartyService.ProcessNCF.Request, Messages.ThirdPartyService.ProcessNCF.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginProcessNCF(request As Messages.ThirdPartyService.ProcessNCF.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessNCF
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndProcessNCF(e As IAsyncResult) As Messages.ThirdPartyService.ProcessNCF.Response Implements Interfaces.IThirdPartyService.EndProcessNCF
            ' Throws for every argument. As with every other End method in this class, no call
            ' returns a response.
            Throw New NotImplementedException()
        End Function
#End Region

    End Class

End Namespace
