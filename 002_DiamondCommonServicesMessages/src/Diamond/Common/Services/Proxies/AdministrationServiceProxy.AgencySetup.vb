' Client-side implementation of the agency setup and user authority operations of
' IAdministrationService. Each synchronous method passes its request object unchanged to the
' generic Execute inherited from ProxyBase. The operation's nested Request and Response classes
' are the type arguments, and the operation name is the running method's own name, read through
' reflection; one method passes a literal name instead. The asynchronous Begin/End members exist
' because the interface declares them, and each one throws NotImplementedException, so every
' result comes from the synchronous forms. None of the methods read or write fields, so nothing
' here requires calls in a particular order.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.AdministrationService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class AdministrationServiceProxy
        Inherits ProxyBase
        Implements IAdministrationService

#Region " BeginAddAgencyPayPlanLink "

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of editor completion lists, so callers
        ''' browsing the proxy mostly see synchronous members. The member still compiles and can
        ''' still be called, and it is needed because the Implements clause binds it to
        ''' IAdministrationService.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAddAgencyPayPlanLink(request As AddAgencyPayPlanLink.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginAddAgencyPayPlanLink
            ' Throws before looking at the request, callback or state object, so no IAsyncResult
            ' is produced and the callback is never invoked.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndAddAgencyPayPlanLink "

        ''' <summary>
        ''' End half of the Begin/End pair: it takes the IAsyncResult returned by the Begin call and
        ''' declares the typed Response. It is hidden from the editor in the same way as its Begin
        ''' half.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAddAgencyPayPlanLink(e As System.IAsyncResult) As AddAgencyPayPlanLink.Response Implements Interfaces.IAdministrationService.EndAddAgencyPayPlanLink
            ' Throws for any argument, Nothing included, so there is no path that returns a
            ' Response.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadAgencyCustomData "

        ''' <summary>
        ''' Synchronous path: the request goes straight to Execute with no null check or validation
        ''' here. The two type arguments fix the return type, so callers receive a
        ''' LoadAgencyCustomData.Response without a cast.
        ''' </summary>
        Public Function LoadAgencyCustomData(request As LoadAgencyCustomData.Request) As LoadAgencyCustomData.Response Implements Interfaces.IAdministrationService.LoadAgencyCustomData
            ' GetCurrentMethod.Name evaluates to "LoadAgencyCustomData" in this method, so the
            ' operation name handed to Execute always equals the method name. Renaming the method
            ' silently changes the string Execute receives.
            Return Execute(Of LoadAgencyCustomData.Request, LoadAgencyCustomData.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadAgencyCustomData "

        ''' <summary>
        ''' The parameter is written [object] because Object is a Visual Basic keyword and must be
        ''' escaped to be used as a name. In the Begin/End pattern it carries caller state back
        ''' through the IAsyncResult; here it is never read.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadAgencyCustomData(request As LoadAgencyCustomData.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAgencyCustomData
            ' Throws unconditionally; the synchronous LoadAgencyCustomData above is the member
            ' that reaches Execute.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadAgencyCustomData "

        ''' <summary>
        ''' Declared so the interface's asynchronous contract for LoadAgencyCustomData is satisfied;
        ''' hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadAgencyCustomData(e As System.IAsyncResult) As LoadAgencyCustomData.Response Implements Interfaces.IAdministrationService.EndLoadAgencyCustomData
            ' Throws regardless of the IAsyncResult passed in.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveAgencyCustomData "

        ''' <summary>
        ''' Forwards in the same way as the load operation, using the SaveAgencyCustomData message
        ''' pair as the type arguments. The response is returned exactly as Execute produces it,
        ''' with no inspection or wrapping here.
        ''' </summary>
        Public Function SaveAgencyCustomData(request As SaveAgencyCustomData.Request) As SaveAgencyCustomData.Response Implements Interfaces.IAdministrationService.SaveAgencyCustomData
            ' Name resolved at run time is "SaveAgencyCustomData"; the reflection call runs on
            ' every invocation rather than being cached.
            Return Execute(Of SaveAgencyCustomData.Request, SaveAgencyCustomData.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveAgencyCustomData "

        ''' <summary>
        ''' Begin half for SaveAgencyCustomData, bound to the interface through Implements and
        ''' hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyCustomData(request As SaveAgencyCustomData.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyCustomData
            ' Throws without using callback or state.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveAgencyCustomData "

        ''' <summary>
        ''' End half for SaveAgencyCustomData; hidden like the other asynchronous members.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveAgencyCustomData(e As System.IAsyncResult) As SaveAgencyCustomData.Response Implements Interfaces.IAdministrationService.EndSaveAgencyCustomData
            ' Throws for every input.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " DeleteAgencyCustomData "

        ''' <summary>
        ''' Delete operation using the same forwarding shape: the request object, possibly Nothing,
        ''' goes untouched to Execute together with the method's name.
        ''' </summary>
        Public Function DeleteAgencyCustomData(request As DeleteAgencyCustomData.Request) As DeleteAgencyCustomData.Response Implements Interfaces.IAdministrationService.DeleteAgencyCustomData
            ' The name passed is "DeleteAgencyCustomData". Because it comes from reflection, the
            ' name and the Implements target only agree while the method keeps the interface
            ' member's name.
            Return Execute(Of DeleteAgencyCustomData.Request, DeleteAgencyCustomData.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginDeleteAgencyCustomData "

        ''' <summary>
        ''' Begin half for DeleteAgencyCustomData, present only to satisfy the interface.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteAgencyCustomData(request As DeleteAgencyCustomData.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAgencyCustomData
            ' Throws; no asynchronous work is started.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndDeleteAgencyCustomData "

        ''' <summary>
        ''' End half for DeleteAgencyCustomData, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteAgencyCustomData(e As System.IAsyncResult) As DeleteAgencyCustomData.Response Implements Interfaces.IAdministrationService.EndDeleteAgencyCustomData
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadAgencyCodeList "

        ''' <summary>
        ''' Returns the code list by forwarding to Execute with the LoadAgencyCodeList message
        ''' types; nothing is filtered or cached in the proxy.
        ''' </summary>
        Public Function LoadAgencyCodeList(request As LoadAgencyCodeList.Request) As LoadAgencyCodeList.Response Implements Interfaces.IAdministrationService.LoadAgencyCodeList
            ' Operation name resolves to "LoadAgencyCodeList".
            Return Execute(Of LoadAgencyCodeList.Request, LoadAgencyCodeList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadAgencyCodeList "

        ''' <summary>
        ''' Unlike most Begin members here, this one carries no EditorBrowsable attribute, so it
        ''' does appear in editor completion lists even though calling it throws.
        ''' </summary>
        Public Function BeginLoadAgencyCodeList(request As LoadAgencyCodeList.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAgencyCodeList
            ' Throws before using any argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadAgencyCodeList "

        ''' <summary>
        ''' Also lacks the EditorBrowsable attribute, so it stays visible to callers in the editor.
        ''' </summary>
        Public Function EndLoadAgencyCodeList(e As System.IAsyncResult) As LoadAgencyCodeList.Response Implements Interfaces.IAdministrationService.EndLoadAgencyCodeList
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " GetAgencyIdByAgencyCode "
        ''' <summary>
        ''' The region groups the synchronous method with its Begin and End halves; the synchronous
        ''' one is the only one of the three that calls Execute.
        ''' </summary>
        Public Function GetAgencyIdByAgencyCode(request As GetAgencyIdByAgencyCode.Request) As GetAgencyIdByAgencyCode.Response Implements Interfaces.IAdministrationService.GetAgencyIdByAgencyCode
            ' Passes "GetAgencyIdByAgencyCode" as the operation name and returns Execute's
            ' response directly.
            Return Execute(Of GetAgencyIdByAgencyCode.Request, GetAgencyIdByAgencyCode.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' No EditorBrowsable attribute here either, so this Begin member is listed in the editor.
        ''' </summary>
        Public Function BeginGetAgencyIdByAgencyCode(request As GetAgencyIdByAgencyCode.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginGetAgencyIdByAgencyCode
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Visible End member for GetAgencyIdByAgencyCode, bound through Implements.
        ''' </summary>
        Public Function EndGetAgencyIdByAgencyCode(e As System.IAsyncResult) As GetAgencyIdByAgencyCode.Response Implements Interfaces.IAdministrationService.EndGetAgencyIdByAgencyCode
            ' Throws for every input.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadAutomaticNonRenewalTransReasonCombo "

        ''' <summary>
        ''' Forwards the combo-load request to Execute; the long message class name is repeated in
        ''' both type arguments and must match the method's own signature.
        ''' </summary>
        Public Function LoadAutomaticNonRenewalTransReasonCombo(request As LoadAutomaticNonRenewalTransReasonCombo.Request) As LoadAutomaticNonRenewalTransReasonCombo.Response Implements Interfaces.IAdministrationService.LoadAutomaticNonRenewalTransReasonCombo
            ' Reflection yields "LoadAutomaticNonRenewalTransReasonCombo", the full method name,
            ' as the operation name.
            Return Execute(Of LoadAutomaticNonRenewalTransReasonCombo.Request, LoadAutomaticNonRenewalTransReasonCombo.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadAutomaticNonRenewalTransReasonCombo "

        ''' <summary>
        ''' Begin half for the combo load, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadAutomaticNonRenewalTransReasonCombo(request As LoadAutomaticNonRenewalTransReasonCombo.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAutomaticNonRenewalTransReasonCombo
            ' Throws; callback and state are ignored.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadAutomaticNonRenewalTransReasonCombo "

        ''' <summary>
        ''' End half for the combo load, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadAutomaticNonRenewalTransReasonCombo(e As System.IAsyncResult) As LoadAutomaticNonRenewalTransReasonCombo.Response Implements Interfaces.IAdministrationService.EndLoadAutomaticNonRenewalTransReasonCombo
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveAgencyLOB "

        ''' <summary>
        ''' Saves through Execute using the SaveAgencyLOB message pair; the method adds no logic of
        ''' its own around the call.
        ''' </summary>
        Public Function SaveAgencyLOB(request As SaveAgencyLOB.Request) As SaveAgencyLOB.Response Implements Interfaces.IAdministrationService.SaveAgencyLOB
            ' The operation name is "SaveAgencyLOB", keeping the capitalisation of the method name
            ' exactly.
            Return Execute(Of SaveAgencyLOB.Request, SaveAgencyLOB.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveAgencyLOB "

        ''' <summary>
        ''' Begin half for SaveAgencyLOB, present for the interface and hidden from completion
        ''' lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyLOB(request As SaveAgencyLOB.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyLOB
            ' Throws before doing anything.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveAgencyLOB "

        ''' <summary>
        ''' End half for SaveAgencyLOB.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveAgencyLOB(e As System.IAsyncResult) As SaveAgencyLOB.Response Implements Interfaces.IAdministrationService.EndSaveAgencyLOB
            ' Throws for every IAsyncResult.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveRenewalRollOn "

        ''' <summary>
        ''' Forwards the roll-on save request and returns the typed response from Execute.
        ''' </summary>
        Public Function SaveRenewalRollOn(request As SaveRenewalRollOn.Request) As SaveRenewalRollOn.Response Implements Interfaces.IAdministrationService.SaveRenewalRollOn
            ' Operation name resolves to "SaveRenewalRollOn".
            Return Execute(Of SaveRenewalRollOn.Request, SaveRenewalRollOn.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveRenewalRollOn "

        ''' <summary>
        ''' Begin half for SaveRenewalRollOn, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveRenewalRollOn(request As SaveRenewalRollOn.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveRenewalRollOn
            ' Throws; nothing asynchronous is started.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveRenewalRollOn "

        ''' <summary>
        ''' End half for SaveRenewalRollOn.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveRenewalRollOn(e As System.IAsyncResult) As SaveRenewalRollOn.Response Implements Interfaces.IAdministrationService.EndSaveRenewalRollOn
            ' Throws regardless of input.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadAgencySetup "

        ''' <summary>
        ''' Loads the setup data by delegating to Execute with the LoadAgencySetup types; any
        ''' exception raised by Execute propagates unchanged, since nothing here catches it.
        ''' </summary>
        Public Function LoadAgencySetup(request As LoadAgencySetup.Request) As LoadAgencySetup.Response Implements Interfaces.IAdministrationService.LoadAgencySetup
            ' Passes "LoadAgencySetup" as the operation name.
            Return Execute(Of LoadAgencySetup.Request, LoadAgencySetup.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadAgencySetup "

        ''' <summary>
        ''' Begin half for LoadAgencySetup, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadAgencySetup(request As LoadAgencySetup.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAgencySetup
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadAgencySetup "

        ''' <summary>
        ''' End half for LoadAgencySetup.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadAgencySetup(e As System.IAsyncResult) As LoadAgencySetup.Response Implements Interfaces.IAdministrationService.EndLoadAgencySetup
            ' Throws for any argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadSelectedAgency "

        ''' <summary>
        ''' Same forwarding pattern for loading one selected agency; the request is passed as given.
        ''' </summary>
        Public Function LoadSelectedAgency(request As LoadSelectedAgency.Request) As LoadSelectedAgency.Response Implements Interfaces.IAdministrationService.LoadSelectedAgency
            ' The name string handed to Execute is "LoadSelectedAgency".
            Return Execute(Of LoadSelectedAgency.Request, LoadSelectedAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadSelectedAgency "

        ''' <summary>
        ''' Begin half for LoadSelectedAgency, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadSelectedAgency(request As LoadSelectedAgency.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadSelectedAgency
            ' Throws without reading its parameters.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadSelectedAgency "

        ''' <summary>
        ''' End half for LoadSelectedAgency.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadSelectedAgency(e As System.IAsyncResult) As LoadSelectedAgency.Response Implements Interfaces.IAdministrationService.EndLoadSelectedAgency
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveAgencyOtherCarrierNameLink "

        ''' <summary>
        ''' Forwards the carrier-name link save; the response type comes from the second type
        ''' argument.
        ''' </summary>
        Public Function SaveAgencyOtherCarrierNameLink(request As SaveAgencyOtherCarrierNameLink.Request) As SaveAgencyOtherCarrierNameLink.Response Implements Interfaces.IAdministrationService.SaveAgencyOtherCarrierNameLink
            ' Operation name resolves to "SaveAgencyOtherCarrierNameLink".
            Return Execute(Of SaveAgencyOtherCarrierNameLink.Request, SaveAgencyOtherCarrierNameLink.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveAgencyOtherCarrierNameLink "

        ''' <summary>
        ''' Begin half for SaveAgencyOtherCarrierNameLink, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyOtherCarrierNameLink(request As SaveAgencyOtherCarrierNameLink.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyOtherCarrierNameLink
            ' Throws; callback is never called.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveAgencyOtherCarrierNameLink "

        ''' <summary>
        ''' End half for SaveAgencyOtherCarrierNameLink.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveAgencyOtherCarrierNameLink(e As System.IAsyncResult) As SaveAgencyOtherCarrierNameLink.Response Implements Interfaces.IAdministrationService.EndSaveAgencyOtherCarrierNameLink
            ' Throws for every input.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " DeleteOtherCarrier "

        ''' <summary>
        ''' The carrier delete is forwarded to Execute; this method and DeleteOtherCarrierFromAgency
        ''' below use separate message classes and separate operation names.
        ''' </summary>
        Public Function DeleteOtherCarrier(request As DeleteOtherCarrier.Request) As DeleteOtherCarrier.Response Implements Interfaces.IAdministrationService.DeleteOtherCarrier
            ' Name passed is "DeleteOtherCarrier".
            Return Execute(Of DeleteOtherCarrier.Request, DeleteOtherCarrier.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginDeleteOtherCarrier "

        ''' <summary>
        ''' Begin half for DeleteOtherCarrier, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteOtherCarrier(request As DeleteOtherCarrier.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteOtherCarrier
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndDeleteOtherCarrier "

        ''' <summary>
        ''' End half for DeleteOtherCarrier.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteOtherCarrier(e As System.IAsyncResult) As DeleteOtherCarrier.Response Implements Interfaces.IAdministrationService.EndDeleteOtherCarrier
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " DeleteOtherCarrierFromAgency "

        ''' <summary>
        ''' Forwarded with its own message pair, distinct from the plain carrier delete above, so
        ''' each reaches Execute under a different name.
        ''' </summary>
        Public Function DeleteOtherCarrierFromAgency(request As DeleteOtherCarrierFromAgency.Request) As DeleteOtherCarrierFromAgency.Response Implements Interfaces.IAdministrationService.DeleteOtherCarrierFromAgency
            ' Operation name resolves to "DeleteOtherCarrierFromAgency".
            Return Execute(Of DeleteOtherCarrierFromAgency.Request, DeleteOtherCarrierFromAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginDeleteOtherCarrierFromAgency "

        ''' <summary>
        ''' Begin half for DeleteOtherCarrierFromAgency, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteOtherCarrierFromAgency(request As DeleteOtherCarrierFromAgency.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteOtherCarrierFromAgency
            ' Throws before using any argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndDeleteOtherCarrierFromAgency "

        ''' <summary>
        ''' End half for DeleteOtherCarrierFromAgency.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteOtherCarrierFromAgency(e As System.IAsyncResult) As DeleteOtherCarrierFromAgency.Response Implements Interfaces.IAdministrationService.EndDeleteOtherCarrierFromAgency
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " LoadAvailableCompanyStateLobAgency "

        ''' <summary>
        ''' Forwards the availability load with the LoadAvailableCompanyStateLobAgency message
        ''' types; the response comes back as Execute returns it.
        ''' </summary>
        Public Function LoadAvailableCompanyStateLobAgency(request As LoadAvailableCompanyStateLobAgency.Request) As LoadAvailableCompanyStateLobAgency.Response Implements Interfaces.IAdministrationService.LoadAvailableCompanyStateLobAgency
            ' Name passed is "LoadAvailableCompanyStateLobAgency".
            Return Execute(Of LoadAvailableCompanyStateLobAgency.Request, LoadAvailableCompanyStateLobAgency.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadAvailableCompanyStateLobAgency "

        ''' <summary>
        ''' Begin half for this load, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadAvailableCompanyStateLobAgency(request As LoadAvailableCompanyStateLobAgency.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAvailableCompanyStateLobAgency
            ' Throws; no work is queued.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndLoadAvailableCompanyStateLobAgency "

        ''' <summary>
        ''' End half for this load.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadAvailableCompanyStateLobAgency(e As System.IAsyncResult) As LoadAvailableCompanyStateLobAgency.Response Implements Interfaces.IAdministrationService.EndLoadAvailableCompanyStateLobAgency
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " AgencyLobNonRenewStatus "

        ''' <summary>
        ''' Forwards the non-renew status request; unlike most neighbours the method name has no
        ''' verb prefix, and that exact name becomes the operation name.
        ''' </summary>
        Public Function AgencyLobNonRenewStatus(request As AgencyLobNonRenewStatus.Request) As AgencyLobNonRenewStatus.Response Implements Interfaces.IAdministrationService.AgencyLobNonRenewStatus
            ' Reflection gives "AgencyLobNonRenewStatus".
            Return Execute(Of AgencyLobNonRenewStatus.Request, AgencyLobNonRenewStatus.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginAgencyLobNonRenewStatus "

        ''' <summary>
        ''' Begin half for AgencyLobNonRenewStatus, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAgencyLobNonRenewStatus(request As AgencyLobNonRenewStatus.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginAgencyLobNonRenewStatus
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndAgencyLobNonRenewStatus "

        ''' <summary>
        ''' End half for AgencyLobNonRenewStatus.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAgencyLobNonRenewStatus(e As System.IAsyncResult) As AgencyLobNonRenewStatus.Response Implements Interfaces.IAdministrationService.EndAgencyLobNonRenewStatus
            ' Throws for every input.
            Throw New NotImplementedException()
        End Function

#End Region


#Region " DeleteRenewalRollOn "

        ''' <summary>
        ''' Deletes a roll-on entry through Execute, the counterpart of SaveRenewalRollOn under its
        ''' own message pair.
        ''' </summary>
        Public Function DeleteRenewalRollOn(request As DeleteRenewalRollOn.Request) As DeleteRenewalRollOn.Response Implements Interfaces.IAdministrationService.DeleteRenewalRollOn
            ' Operation name resolves to "DeleteRenewalRollOn".
            Return Execute(Of DeleteRenewalRollOn.Request, DeleteRenewalRollOn.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginDeleteRenewalRollOn "

        ''' <summary>
        ''' Begin half for DeleteRenewalRollOn, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteRenewalRollOn(request As DeleteRenewalRollOn.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteRenewalRollOn
            ' Throws without reading its arguments.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndDeleteRenewalRollOn "

        ''' <summary>
        ''' End half for DeleteRenewalRollOn.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteRenewalRollOn(e As System.IAsyncResult) As DeleteRenewalRollOn.Response Implements Interfaces.IAdministrationService.EndDeleteRenewalRollOn
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveAgencyProducer "

        ''' <summary>
        ''' Forwards the producer save request and returns Execute's typed response.
        ''' </summary>
        Public Function SaveAgencyProducer(request As SaveAgencyProducer.Request) As SaveAgencyProducer.Response Implements Interfaces.IAdministrationService.SaveAgencyProducer
            ' Name passed is "SaveAgencyProducer".
            Return Execute(Of SaveAgencyProducer.Request, SaveAgencyProducer.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveAgencyProducer "

        ''' <summary>
        ''' Begin half for SaveAgencyProducer, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyProducer(request As SaveAgencyProducer.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyProducer
            ' Throws; callback and state are unused.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveAgencyProducer "

        ''' <summary>
        ''' End half for SaveAgencyProducer.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveAgencyProducer(e As System.IAsyncResult) As SaveAgencyProducer.Response Implements Interfaces.IAdministrationService.EndSaveAgencyProducer
            ' Throws for any argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " SaveAgencyBookTransfer "

        ''' <summary>
        ''' Forwards the book transfer save through Execute with its own message pair.
        ''' </summary>
        Public Function SaveAgencyBookTransfer(request As SaveAgencyBookTransfer.Request) As SaveAgencyBookTransfer.Response Implements Interfaces.IAdministrationService.SaveAgencyBookTransfer
            ' Operation name resolves to "SaveAgencyBookTransfer".
            Return Execute(Of SaveAgencyBookTransfer.Request, SaveAgencyBookTransfer.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveAgencyBookTransfer "

        ''' <summary>
        ''' Begin half for SaveAgencyBookTransfer, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyBookTransfer(request As SaveAgencyBookTransfer.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyBookTransfer
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndSaveAgencyBookTransfer "

        ''' <summary>
        ''' End half for SaveAgencyBookTransfer.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveAgencyBookTransfer(e As System.IAsyncResult) As SaveAgencyBookTransfer.Response Implements Interfaces.IAdministrationService.EndSaveAgencyBookTransfer
            ' Throws regardless of input.
            Throw New NotImplementedException()
        End Function

#End Region

        ''' <summary>
        ''' OperationContract from System.ServiceModel marks this method as a service operation; no
        ''' other method in this listing carries the attribute, and no Begin/End pair accompanies
        ''' it.
        ''' </summary>
        <OperationContract>
        Public Function LoadPrimaryAgencyForGroup(request As LoadPrimaryAgencyForGroup.Request) As LoadPrimaryAgencyForGroup.Response Implements Interfaces.IAdministrationService.LoadPrimaryAgencyForGroup
            ' Uses MyBase.Execute and a string literal rather than reflection. The literal equals
            ' the method name, but renaming the method will not update it, so the two must be
            ' changed together.
            Return MyBase.Execute(Of LoadPrimaryAgencyForGroup.Request, LoadPrimaryAgencyForGroup.Response)(request, "LoadPrimaryAgencyForGroup")
        End Function

        ''' <summary>
        ''' Forwards the user authority grant and returns Execute's response; no region wraps this
        ''' synchronous member, unlike its Begin and End halves.
        ''' </summary>
        Public Function AddUsersAuthority(request As AddUsersAuthority.Request) As AddUsersAuthority.Response Implements Interfaces.IAdministrationService.AddUsersAuthority
            ' Operation name resolves to "AddUsersAuthority".
            Return Execute(Of AddUsersAuthority.Request, AddUsersAuthority.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#Region " BeginAddUsersAuthority "

        ''' <summary>
        ''' Begin half for AddUsersAuthority, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAddUsersAuthority(request As AddUsersAuthority.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginAddUsersAuthority
            ' Throws before using any argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndAddUsersAuthority "

        ''' <summary>
        ''' End half for AddUsersAuthority.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAddUsersAuthority(e As System.IAsyncResult) As AddUsersAuthority.Response Implements Interfaces.IAdministrationService.EndAddUsersAuthority
            ' Throws for every IAsyncResult.
            Throw New NotImplementedException()
        End Function

#End Region

        ''' <summary>
        ''' Removes user authority by forwarding to Execute; it pairs with AddUsersAuthority but
        ''' uses a separate message class.
        ''' </summary>
        Public Function RemoveUsersAuthority(request As RemoveUsersAuthority.Request) As RemoveUsersAuthority.Response Implements Interfaces.IAdministrationService.RemoveUsersAuthority
            ' Name passed is "RemoveUsersAuthority".
            Return Execute(Of RemoveUsersAuthority.Request, RemoveUsersAuthority.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#Region " BeginRemoveUsersAuthority "

        ''' <summary>
        ''' Begin half for RemoveUsersAuthority, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRemoveUsersAuthority(request As RemoveUsersAuthority.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginRemoveUsersAuthority
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndRemoveUsersAuthority "

        ''' <summary>
        ''' End half for RemoveUsersAuthority.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRemoveUsersAuthority(e As System.IAsyncResult) As RemoveUsersAuthority.Response Implements Interfaces.IAdministrationService.EndRemoveUsersAuthority
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

        ''' <summary>
        ''' Forwards the user-type authority grant. The type arguments below are written in
        ''' namespace-qualified form but name the same types as the short forms in the signature,
        ''' because the Imports make both resolve to the AdministrationService message classes.
        ''' </summary>
        Public Function AddUserTypeAuthority(request As AddUserTypeAuthority.Request) As AddUserTypeAuthority.Response Implements Interfaces.IAdministrationService.AddUserTypeAuthority
            ' Operation name resolves to "AddUserTypeAuthority"; either spelling of the type
            ' arguments gives the same call.
            Return Execute(Of Messages.AdministrationService.AddUserTypeAuthority.Request, Messages.AdministrationService.AddUserTypeAuthority.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#Region " BeginAddUserTypeAuthority "

        ''' <summary>
        ''' Begin half for AddUserTypeAuthority, hidden from completion lists.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAddUserTypeAuthority(request As AddUserTypeAuthority.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginAddUserTypeAuthority
            ' Throws; no callback is invoked.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndAddUserTypeAuthority "

        ''' <summary>
        ''' End half for AddUserTypeAuthority.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAddUserTypeAuthority(e As System.IAsyncResult) As AddUserTypeAuthority.Response Implements Interfaces.IAdministrationService.EndAddUserTypeAuthority
            ' Throws for any input.
            Throw New NotImplementedException()
        End Function

#End Region

        ''' <summary>
        ''' Removes user-type authority through Execute with the RemoveUserTypeAuthority message
        ''' pair.
        ''' </summary>
        Public Function RemoveUserTypeAuthority(request As RemoveUserTypeAuthority.Request) As RemoveUserTypeAuthority.Response Implements Interfaces.IAdministrationService.RemoveUserTypeAuthority
            ' Name passed is "RemoveUserTypeAuthority".
            Return Execute(Of RemoveUserTypeAuthority.Request, RemoveUserTypeAuthority.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

#Region " BeginRemoveUserTypeAuthority "

        ''' <summary>
        ''' Begin half for RemoveUserTypeAuthority, hidden from the editor.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRemoveUserTypeAuthority(request As RemoveUserTypeAuthority.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginRemoveUserTypeAuthority
            ' Throws unconditionally.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " EndRemoveUserTypeAuthority "

        ''' <summary>
        ''' End half for RemoveUserTypeAuthority.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRemoveUserTypeAuthority(e As System.IAsyncResult) As RemoveUserTypeAuthority.Response Implements Interfaces.IAdministrationService.EndRemoveUserTypeAuthority
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " AddAuthorityToUserOrUserType "
        ''' <summary>
        ''' A single operation covers both target kinds: the request object decides whether a user
        ''' or a user type is meant, and this method forwards it to Execute without inspecting it.
        ''' </summary>
        Public Function AddAuthorityToUserOrUserType(request As AddAuthorityToUserOrUserType.Request) As AddAuthorityToUserOrUserType.Response Implements Interfaces.IAdministrationService.AddAuthorityToUserOrUserType
            ' Operation name resolves to "AddAuthorityToUserOrUserType".
            Return Execute(Of AddAuthorityToUserOrUserType.Request, AddAuthorityToUserOrUserType.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Begin half for this operation, hidden from completion lists; it shares one region with
        ''' its synchronous and End counterparts.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAddAuthorityToUserOrUserType(request As AddAuthorityToUserOrUserType.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginAddAuthorityToUserOrUserType
            ' Throws before reading request, callback or state.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for AddAuthorityToUserOrUserType, bound through Implements.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAddAuthorityToUserOrUserType(e As System.IAsyncResult) As AddAuthorityToUserOrUserType.Response Implements Interfaces.IAdministrationService.EndAddAuthorityToUserOrUserType
            ' Throws for every IAsyncResult, so this operation's result comes only from the
            ' synchronous method above.
            Throw New NotImplementedException()
        End Function

#End Region


    End Class

End Namespace
