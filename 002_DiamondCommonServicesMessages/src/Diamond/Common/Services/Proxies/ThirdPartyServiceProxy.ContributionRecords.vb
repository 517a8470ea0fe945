' Forwards each synchronous operation of IThirdPartyService on this partial proxy class to the
' inherited Execute method. Each call passes the request object along with the name of the calling
' method, which MethodBase.GetCurrentMethod supplies at run time. Every forwarding method sets its
' own Request and Response message types as Execute's generic arguments, so the result comes back
' already typed and needs no cast. The Begin/End members fill the asynchronous entries of the
' interface and are hidden from editor completion lists. The class keeps no fields, so no call
' depends on any other having been made first.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ThirdPartyServiceProxy : Inherits ProxyBase : Implements IThirdPartyService

#Region "IThirdPartyService Service"
        ''' <summary>
        ''' Synchronous entry point for this interface member. It adds no logic, so the caller gets
        ''' exactly the result or exception that ProxyBase.Execute produces. It also does not check
        ''' the request for Nothing, so a missing request reaches Execute as is.
        ''' </summary>
        Public Function ProcessFullNCF(ByVal request As ProcessFullNCF.Request) As ProcessFullNCF.Response Implements IThirdPartyService.ProcessFullNCF
            ' GetCurrentMethod reports the class method, not the interface member, so the string
            ' passed here is "ProcessFullNCF". Renaming this method alone changes the name Execute
            ' receives, while the Implements mapping still compiles.
            Return Me.Execute(Of ProcessFullNCF.Request, ProcessFullNCF.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this public member out of IntelliSense in projects that
        ''' reference this assembly, though callers can still invoke it. The bracketed [object]
        ''' escapes the Object keyword so it can be used as the name of the caller's state
        ''' parameter.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessFullNCF(request As ProcessFullNCF.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginProcessFullNCF
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End half takes the IAsyncResult from the matching Begin call. Its declared return
        ''' type is the same Response type as the synchronous form.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessFullNCF(e As IAsyncResult) As ProcessFullNCF.Response Implements IThirdPartyService.EndProcessFullNCF
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "ProcessISOPPC" as the operation name. The type arguments name this operation's
        ''' own Request and Response pair, which makes Execute's return value match the declared
        ''' return type.
        ''' </summary>
        Public Function ProcessISOPPC(ByVal request As ProcessISOPPC.Request) As ProcessISOPPC.Response Implements IThirdPartyService.ProcessISOPPC
            Return Me.Execute(Of ProcessISOPPC.Request, ProcessISOPPC.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from completion lists like every Begin member here, so editor users are steered
        ''' to the synchronous ProcessISOPPC above.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessISOPPC(request As ProcessISOPPC.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginProcessISOPPC
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessISOPPC(e As IAsyncResult) As ProcessISOPPC.Response Implements IThirdPartyService.EndProcessISOPPC
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "DeleteReport". The request reference goes to Execute
        ''' untouched; this method neither inspects nor changes it.
        ''' </summary>
        Public Function DeleteReport(ByVal request As DeleteReport.Request) As DeleteReport.Response Implements IThirdPartyService.DeleteReport
            Return Me.Execute(Of DeleteReport.Request, DeleteReport.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Asynchronous half of the DeleteReport pair, kept only so the class satisfies the
        ''' interface, and hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteReport(request As DeleteReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginDeleteReport
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteReport(e As IAsyncResult) As DeleteReport.Response Implements IThirdPartyService.EndDeleteReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "OrderCluePropertyReport" as the operation name. If the method is renamed,
        ''' whatever Execute does with that name sees the new string.
        ''' </summary>
        Public Function OrderCluePropertyReport(ByVal request As OrderCluePropertyReport.Request) As OrderCluePropertyReport.Response Implements IThirdPartyService.OrderCluePropertyReport
            Return Me.Execute(Of OrderCluePropertyReport.Request, OrderCluePropertyReport.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginOrderCluePropertyReport(request As OrderCluePropertyReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginOrderCluePropertyReport
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndOrderCluePropertyReport(e As IAsyncResult) As OrderCluePropertyReport.Response Implements IThirdPartyService.EndOrderCluePropertyReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "FillPolicyImageData". The Response object returned is whatever
        ''' Execute returns, passed back with no post-processing.
        ''' </summary>
        Public Function FillPolicyImageData(ByVal request As FillPolicyImageData.Request) As FillPolicyImageData.Response Implements IThirdPartyService.FillPolicyImageData
            Return Me.Execute(Of FillPolicyImageData.Request, FillPolicyImageData.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFillPolicyImageData(request As FillPolicyImageData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginFillPolicyImageData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFillPolicyImageData(e As IAsyncResult) As FillPolicyImageData.Response Implements IThirdPartyService.EndFillPolicyImageData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "GetTestCases" as the operation name, following the same one-line pattern. A new
        ''' operation added to the interface would follow this shape: a method named after the
        ''' member, Execute with its Request/Response pair, and a hidden Begin/End pair.
        ''' </summary>
        Public Function GetTestCases(ByVal request As GetTestCases.Request) As GetTestCases.Response Implements IThirdPartyService.GetTestCases
            Return Me.Execute(Of GetTestCases.Request, GetTestCases.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetTestCases(request As GetTestCases.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGetTestCases
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetTestCases(e As IAsyncResult) As GetTestCases.Response Implements IThirdPartyService.EndGetTestCases
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "GatherCorvelExportRecords". Its hidden Begin/End pair appears further down, after
        ''' the CLUE members. VB binds each member through its Implements clause, so member order in
        ''' the class has no effect.
        ''' </summary>
        Public Function GatherCorvelExportRecords(ByVal request As GatherCorvelExportRecords.Request) As GatherCorvelExportRecords.Response Implements IThirdPartyService.GatherCorvelExportRecords
            Return Me.Execute(Of GatherCorvelExportRecords.Request, GatherCorvelExportRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Forwarded under the name "GetLatestClaimContributionFile". The response type is fixed by
        ''' the second type argument, so callers get that operation's Response directly.
        ''' </summary>
        Public Function GetLatestClaimContributionFile(ByVal request As GetLatestClaimContributionFile.Request) As GetLatestClaimContributionFile.Response Implements IThirdPartyService.GetLatestClaimContributionFile
            Return Me.Execute(Of GetLatestClaimContributionFile.Request, GetLatestClaimContributionFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetLatestClaimContributionFile(request As GetLatestClaimContributionFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGetLatestClaimContributionFile
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetLatestClaimContributionFile(e As IAsyncResult) As GetLatestClaimContributionFile.Response Implements IThirdPartyService.EndGetLatestClaimContributionFile
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "GatherAPLUSAutoRecords" as the operation name and returns Execute's typed result
        ''' unchanged.
        ''' </summary>
        Public Function GatherAPLUSAutoRecords(ByVal request As GatherAPLUSAutoRecords.Request) As GatherAPLUSAutoRecords.Response Implements IThirdPartyService.GatherAPLUSAutoRecords
            Return Me.Execute(Of GatherAPLUSAutoRecords.Request, GatherAPLUSAutoRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherAPLUSAutoRecords(request As GatherAPLUSAutoRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherAPLUSAutoRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherAPLUSAutoRecords(e As IAsyncResult) As GatherAPLUSAutoRecords.Response Implements IThirdPartyService.EndGatherAPLUSAutoRecords
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "GatherNCCIRecords". Exceptions raised inside Execute pass
        ''' straight through, because this method has no Try block.
        ''' </summary>
        Public Function GatherNCCIRecords(ByVal request As GatherNCCIRecords.Request) As GatherNCCIRecords.Response Implements IThirdPartyService.GatherNCCIRecords
            Return Me.Execute(Of GatherNCCIRecords.Request, GatherNCCIRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherNCCIRecords(request As GatherNCCIRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherNCCIRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherNCCIRecords(e As IAsyncResult) As GatherNCCIRecords.Response Implements IThirdPartyService.EndGatherNCCIRecords
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "GetWorkersCompReportingFile" as the operation name. Like the other forwarding
        ''' methods, it keeps no state between calls, so calls can be made in any order.
        ''' </summary>
        Public Function GetWorkersCompReportingFile(ByVal request As GetWorkersCompReportingFile.Request) As GetWorkersCompReportingFile.Response Implements IThirdPartyService.GetWorkersCompReportingFile
            Return Me.Execute(Of GetWorkersCompReportingFile.Request, GetWorkersCompReportingFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetWorkersCompReportingFile(request As GetWorkersCompReportingFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGetWorkersCompReportingFile
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetWorkersCompReportingFile(e As IAsyncResult) As GetWorkersCompReportingFile.Response Implements IThirdPartyService.EndGetWorkersCompReportingFile
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "GatherAPLUSPropertyRecords", with its own Request/Response
        ''' pair as type arguments.
        ''' </summary>
        Public Function GatherAPLUSPropertyRecords(ByVal request As GatherAPLUSPropertyRecords.Request) As GatherAPLUSPropertyRecords.Response Implements IThirdPartyService.GatherAPLUSPropertyRecords
            Return Me.Execute(Of GatherAPLUSPropertyRecords.Request, GatherAPLUSPropertyRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherAPLUSPropertyRecords(request As GatherAPLUSPropertyRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherAPLUSPropertyRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherAPLUSPropertyRecords(e As IAsyncResult) As GatherAPLUSPropertyRecords.Response Implements IThirdPartyService.EndGatherAPLUSPropertyRecords
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Three forwarding methods are grouped here and sent as "GatherCLUEAutoRecords",
        ''' "GatherCLUEPropRecords" and "GatherCLUECommercialRecords". The hidden asynchronous
        ''' members follow them as a block instead of sitting next to each method.
        ''' </summary>
        Public Function GatherCLUEAutoRecords(ByVal request As GatherCLUEAutoRecords.Request) As GatherCLUEAutoRecords.Response Implements IThirdPartyService.GatherCLUEAutoRecords
            Return Me.Execute(Of GatherCLUEAutoRecords.Request, GatherCLUEAutoRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Sends "GatherCLUEPropRecords". The identifier is used exactly as spelled, so the name
        ''' string carries "Prop", not a longer form.
        ''' </summary>
        Public Function GatherCLUEPropRecords(ByVal request As GatherCLUEPropRecords.Request) As GatherCLUEPropRecords.Response Implements IThirdPartyService.GatherCLUEPropRecords
            Return Me.Execute(Of GatherCLUEPropRecords.Request, GatherCLUEPropRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Forwarded under the name "GatherCLUECommercialRecords" and returns its typed Response
        ''' unchanged.
        ''' </summary>
        Public Function GatherCLUECommercialRecords(ByVal request As GatherCLUECommercialRecords.Request) As GatherCLUECommercialRecords.Response Implements IThirdPartyService.GatherCLUECommercialRecords
            Return Me.Execute(Of GatherCLUECommercialRecords.Request, GatherCLUECommercialRecords.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Start of the grouped hidden asynchronous members for the CLUE gathering operations. Each
        ''' member is tied to its interface entry by its own Implements clause, not by where it
        ''' sits.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherCLUEAutoRecords(request As GatherCLUEAutoRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherCLUEAutoRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherCLUEAutoRecords(e As IAsyncResult) As GatherCLUEAutoRecords.Response Implements IThirdPartyService.EndGatherCLUEAutoRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherCLUEPropRecords(request As GatherCLUEPropRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherCLUEPropRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherCLUEPropRecords(e As IAsyncResult) As GatherCLUEPropRecords.Response Implements IThirdPartyService.EndGatherCLUEPropRecords
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden Begin member for the export-record gathering operation forwarded near the middle
        ''' of the class.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGatherCorvelExportRecords(request As GatherCorvelExportRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginGatherCorvelExportRecords
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGatherCorvelExportRecords(e As IAsyncResult) As GatherCorvelExportRecords.Response Implements IThirdPartyService.EndGatherCorvelExportRecords
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "LoadCorvelMedicalBillingPrintLog" as the operation name to Execute.
        ''' </summary>
        Public Function LoadCorvelMedicalBillingPrintLog(ByVal request As LoadCorvelMedicalBillingPrintLog.Request) As LoadCorvelMedicalBillingPrintLog.Response Implements IThirdPartyService.LoadCorvelMedicalBillingPrintLog
            Return Me.Execute(Of LoadCorvelMedicalBillingPrintLog.Request, LoadCorvelMedicalBillingPrintLog.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadCorvelMedicalBillingPrintLog(request As LoadCorvelMedicalBillingPrintLog.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadCorvelMedicalBillingPrintLog
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadCorvelMedicalBillingPrintLog(e As IAsyncResult) As LoadCorvelMedicalBillingPrintLog.Response Implements IThirdPartyService.EndLoadCorvelMedicalBillingPrintLog
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "ProcessViewImported", returning that operation's typed
        ''' Response.
        ''' </summary>
        Public Function ProcessViewImported(ByVal request As ProcessViewImported.Request) As ProcessViewImported.Response Implements IThirdPartyService.ProcessViewImported
            Return Me.Execute(Of ProcessViewImported.Request, ProcessViewImported.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessViewImported(request As ProcessViewImported.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginProcessViewImported
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessViewImported(e As IAsyncResult) As ProcessViewImported.Response Implements IThirdPartyService.EndProcessViewImported
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The parameter has no ByVal, but VB passes by value by default, so this behaves the same
        ''' as the ByVal signatures above. Here the string sent is
        ''' "AutomaticRenewalCreditScoreOrder".
        ''' </summary>
        Public Function AutomaticRenewalCreditScoreOrder(request As AutomaticRenewalCreditScoreOrder.Request) As AutomaticRenewalCreditScoreOrder.Response Implements IThirdPartyService.AutomaticRenewalCreditScoreOrder
            Return Me.Execute(Of AutomaticRenewalCreditScoreOrder.Request, AutomaticRenewalCreditScoreOrder.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAutomaticRenewalCreditScoreOrder(request As AutomaticRenewalCreditScoreOrder.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginAutomaticRenewalCreditScoreOrder
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAutomaticRenewalCreditScoreOrder(e As IAsyncResult) As AutomaticRenewalCreditScoreOrder.Response Implements IThirdPartyService.EndAutomaticRenewalCreditScoreOrder
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "LoadChoicePointTransmissions". As above, omitting ByVal
        ''' changes nothing in how the request reference is passed.
        ''' </summary>
        Public Function LoadChoicePointTransmissions(request As LoadChoicePointTransmissions.Request) As LoadChoicePointTransmissions.Response Implements IThirdPartyService.LoadChoicePointTransmissions
            Return Me.Execute(Of LoadChoicePointTransmissions.Request, LoadChoicePointTransmissions.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadChoicePointTransmissions(request As LoadChoicePointTransmissions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadChoicePointTransmissions
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadChoicePointTransmissions(e As IAsyncResult) As LoadChoicePointTransmissions.Response Implements IThirdPartyService.EndLoadChoicePointTransmissions
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "LoadSAQOrder". This and the next three methods form a group of SAQ operations,
        ''' each forwarded separately with its own message types.
        ''' </summary>
        Public Function LoadSAQOrder(ByVal request As LoadSAQOrder.Request) As LoadSAQOrder.Response Implements IThirdPartyService.LoadSAQOrder
            Return Me.Execute(Of LoadSAQOrder.Request, LoadSAQOrder.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadSAQOrder(request As LoadSAQOrder.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadSAQOrder
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadSAQOrder(e As IAsyncResult) As LoadSAQOrder.Response Implements IThirdPartyService.EndLoadSAQOrder
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "FillSAQData". The request type argument must be
        ''' FillSAQData.Request for the call to match this method's parameter.
        ''' </summary>
        Public Function FillSAQData(ByVal request As FillSAQData.Request) As FillSAQData.Response Implements IThirdPartyService.FillSAQData
            Return Me.Execute(Of FillSAQData.Request, FillSAQData.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFillSAQData(request As FillSAQData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginFillSAQData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFillSAQData(e As IAsyncResult) As FillSAQData.Response Implements IThirdPartyService.EndFillSAQData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "OrderSAQ" as the operation name. Each call to this method is one independent
        ''' Execute call.
        ''' </summary>
        Public Function OrderSAQ(request As OrderSAQ.Request) As OrderSAQ.Response Implements IThirdPartyService.OrderSAQ
            Return Me.Execute(Of OrderSAQ.Request, OrderSAQ.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginOrderSAQ(request As OrderSAQ.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginOrderSAQ
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndOrderSAQ(e As IAsyncResult) As OrderSAQ.Response Implements IThirdPartyService.EndOrderSAQ
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "UpdateSAQImports", and Execute's typed result is returned
        ''' unchanged.
        ''' </summary>
        Public Function UpdateSAQImports(request As UpdateSAQImports.Request) As UpdateSAQImports.Response Implements IThirdPartyService.UpdateSAQImports
            Return Me.Execute(Of UpdateSAQImports.Request, UpdateSAQImports.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateSAQImports(request As UpdateSAQImports.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginUpdateSAQImports
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateSAQImports(e As IAsyncResult) As UpdateSAQImports.Response Implements IThirdPartyService.EndUpdateSAQImports
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "LoadCLUEAutoReportObject" as the operation name and returns that operation's
        ''' Response.
        ''' </summary>
        Public Function LoadCLUEAutoReportObject(ByVal request As LoadCLUEAutoReportObject.Request) As LoadCLUEAutoReportObject.Response Implements IThirdPartyService.LoadCLUEAutoReportObject
            Return Me.Execute(Of LoadCLUEAutoReportObject.Request, LoadCLUEAutoReportObject.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadCLUEAutoReportObject(request As LoadCLUEAutoReportObject.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadCLUEAutoReportObject
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadCLUEAutoReportObject(e As IAsyncResult) As LoadCLUEAutoReportObject.Response Implements IThirdPartyService.EndLoadCLUEAutoReportObject
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "LoadCLUEPropertyReportObject". Its Request/Response pair is
        ''' the last set of type arguments in the region.
        ''' </summary>
        Public Function LoadCLUEPropertyReportObject(request As LoadCLUEPropertyReportObject.Request) As LoadCLUEPropertyReportObject.Response Implements IThirdPartyService.LoadCLUEPropertyReportObject
            Return Me.Execute(Of LoadCLUEPropertyReportObject.Request, LoadCLUEPropertyReportObject.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the property report object load. The EditorBrowsable attribute
        ''' keeps it out of completion lists like the other asynchronous members.
        ''' </summary>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadCLUEPropertyReportObject(request As LoadCLUEPropertyReportObject.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadCLUEPropertyReportObject
            Throw New NotImplementedException()
        End Function

#End Region

    End Class
End Namespace
