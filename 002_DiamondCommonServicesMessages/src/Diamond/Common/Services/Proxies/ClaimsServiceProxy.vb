' Client-side proxy for the claims service contract. Each synchronous operation hands its typed
' request to the inherited generic Execute method, together with its own method name read at run
' time through reflection, and returns whatever typed response Execute produces. GetBusinessObject
' gives the base class a fixed set of three identifying strings plus the incoming method name, so
' only that name differs between operations. The Begin and End pairs meet the asynchronous members
' of IClaimsService but do not call Execute, and they are hidden from editor completion lists.
' This part of the class keeps no state of its own, so each call stands alone and call order is
' left to the caller.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

        ''' <summary>
        ''' Builds the object for a named operation by delegating to the generic
        ''' GetBusinessObjectInternal, closed over IClaimsService. The result is typed only as
        ''' Object, so any caller has to cast it. For methodName "LoadCarrier" the call receives the
        ''' three fixed strings, then "LoadCarrier", then a zero-length Type array, and the same
        ''' shape holds for every other name.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' The Type array is an allocated array of length zero, not Nothing. The three literal
            ' strings are the same for every operation, so editing any of them changes what every
            ' operation of this proxy is resolved against, all at once.
            Return GetBusinessObjectInternal(Of IClaimsService)("ClaimsService", "Diamond.Services", "Diamond.Services.ClaimsService", methodName, New Type() {})
        End Function

#Region "IClaimsService Implementation"

#Region "Repair Shop"

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of IntelliSense for code in other
        ''' assemblies, though it stays callable. The same attribute precedes each Begin and End
        ''' member in this file.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteRepairShop(ByVal request As DeleteRepairShop.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginDeleteRepairShop
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Each End member takes the IAsyncResult produced by its Begin partner and is declared
        ''' with the same response type as the synchronous method, which keeps the interface's
        ''' request and response pairing consistent.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteRepairShop(ByVal e As System.IAsyncResult) As DeleteRepairShop.Response Implements IClaimsService.EndDeleteRepairShop
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Synchronous save that hands the request object to Execute unchanged and unchecked.
        ''' Nothing here catches, so a Nothing request or an exception raised inside Execute reaches
        ''' the caller as is.
        ''' </summary>
        Public Function SaveRepairShop(ByVal request As SaveRepairShop.Request) As SaveRepairShop.Response Implements IClaimsService.SaveRepairShop
            ' MethodInfo.GetCurrentMethod returns this method's own MethodInfo, so the name passed
            ' is "SaveRepairShop". Renaming the method silently changes the string Execute
            ' receives, with no compile-time error to flag it.
            Return Me.Execute(Of SaveRepairShop.Request, SaveRepairShop.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        ''' <summary>
        ''' The third parameter is written [object] because Object is a reserved word in Visual
        ''' Basic; the brackets turn it into an ordinary identifier named object.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveRepairShop(ByVal request As SaveRepairShop.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveRepairShop
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveRepairShop(ByVal e As System.IAsyncResult) As SaveRepairShop.Response Implements IClaimsService.EndSaveRepairShop
            Throw New NotImplementedException
        End Function


#End Region

        ''' <summary>
        ''' The two type arguments fix both the request type accepted and the response type
        ''' returned. The compiler therefore rejects pairing a request from one message family with
        ''' the response of another.
        ''' </summary>
        Public Function LoadClaimFirmList(ByVal request As LoadClaimFirmList.Request) As LoadClaimFirmList.Response Implements IClaimsService.LoadClaimFirmList
            ' The name is obtained by reflection on every call rather than stored, so each call
            ' pays a small reflection cost. Here the string evaluates to "LoadClaimFirmList".
            Return Me.Execute(Of LoadClaimFirmList.Request, LoadClaimFirmList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimFirmList(ByVal request As LoadClaimFirmList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimFirmList
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimFirmList(ByVal e As System.IAsyncResult) As LoadClaimFirmList.Response Implements IClaimsService.EndLoadClaimFirmList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' This is a separate operation, not an overload. Its reflected name is
        ''' "LoadClaimFirmListByType", which differs from "LoadClaimFirmList", so Execute receives
        ''' distinct names even though one is a prefix of the other.
        ''' </summary>
        Public Function LoadClaimFirmListByType(ByVal request As LoadClaimFirmListByType.Request) As LoadClaimFirmListByType.Response Implements IClaimsService.LoadClaimFirmListByType
            ' When this line is copied into a new method, the name argument needs no edit because
            ' it comes from the enclosing method; only the two type arguments must be changed to
            ' the new message family.
            Return Me.Execute(Of LoadClaimFirmListByType.Request, LoadClaimFirmListByType.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimFirmListByType(ByVal request As LoadClaimFirmListByType.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimFirmListByType
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimFirmListByType(ByVal e As System.IAsyncResult) As LoadClaimFirmListByType.Response Implements IClaimsService.EndLoadClaimFirmListByType
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The result of Execute is returned directly with no further processing, so whatever
        ''' Execute yields, including Nothing, passes through untouched.
        ''' </summary>
        Public Function LoadClaimFirmInfo(ByVal request As LoadClaimFirmInfo.Request) As LoadClaimFirmInfo.Response Implements IClaimsService.LoadClaimFirmInfo
            Return Me.Execute(Of LoadClaimFirmInfo.Request, LoadClaimFirmInfo.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimFirmInfo(ByVal request As LoadClaimFirmInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimFirmInfo
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimFirmInfo(ByVal e As System.IAsyncResult) As LoadClaimFirmInfo.Response Implements IClaimsService.EndLoadClaimFirmInfo
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The attorney list and the single-attorney load below are separate operations with
        ''' separate message types. Reflection yields "LoadClaimFirmAttorneyList" here and
        ''' "LoadClaimFirmAttorney" there.
        ''' </summary>
        Public Function LoadClaimFirmAttorneyList(ByVal request As LoadClaimFirmAttorneyList.Request) As LoadClaimFirmAttorneyList.Response Implements IClaimsService.LoadClaimFirmAttorneyList
            Return Me.Execute(Of LoadClaimFirmAttorneyList.Request, LoadClaimFirmAttorneyList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimFirmAttorneyList(ByVal request As LoadClaimFirmAttorneyList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimFirmAttorneyList
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimFirmAttorneyList(ByVal e As System.IAsyncResult) As LoadClaimFirmAttorneyList.Response Implements IClaimsService.EndLoadClaimFirmAttorneyList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' ByVal passes the request reference, not a copy of the object. If Execute alters fields
        ''' of the request, the caller sees those changes after the call returns.
        ''' </summary>
        Public Function LoadClaimFirmAttorney(ByVal request As LoadClaimFirmAttorney.Request) As LoadClaimFirmAttorney.Response Implements IClaimsService.LoadClaimFirmAttorney
            Return Me.Execute(Of LoadClaimFirmAttorney.Request, LoadClaimFirmAttorney.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimFirmAttorney(ByVal request As LoadClaimFirmAttorney.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimFirmAttorney
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimFirmAttorney(ByVal e As System.IAsyncResult) As LoadClaimFirmAttorney.Response Implements IClaimsService.EndLoadClaimFirmAttorney
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Saves go through the same Execute call as loads, and nothing in this proxy tells reads
        ''' from writes. Any difference in how they are handled rests outside this class.
        ''' </summary>
        Public Function SaveClaimFirmAttorney(ByVal request As SaveClaimFirmAttorney.Request) As SaveClaimFirmAttorney.Response Implements IClaimsService.SaveClaimFirmAttorney
            Return Me.Execute(Of SaveClaimFirmAttorney.Request, SaveClaimFirmAttorney.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimFirmAttorney(ByVal request As SaveClaimFirmAttorney.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveClaimFirmAttorney
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimFirmAttorney(ByVal e As System.IAsyncResult) As SaveClaimFirmAttorney.Response Implements IClaimsService.EndSaveClaimFirmAttorney
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The generic arguments are written out explicitly. Visual Basic could infer the request
        ''' type from the argument, but not the response type, which appears only as the return
        ''' type.
        ''' </summary>
        Public Function SaveClaimFirm(ByVal request As SaveClaimFirm.Request) As SaveClaimFirm.Response Implements IClaimsService.SaveClaimFirm
            Return Me.Execute(Of SaveClaimFirm.Request, SaveClaimFirm.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimFirm(ByVal request As SaveClaimFirm.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveClaimFirm
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimFirm(ByVal e As System.IAsyncResult) As SaveClaimFirm.Response Implements IClaimsService.EndSaveClaimFirm
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The pattern holds for every synchronous member: one Execute call per method, closed over
        ''' that operation's own nested Request and Response classes.
        ''' </summary>
        Public Function SaveCarrier(ByVal request As SaveCarrier.Request) As SaveCarrier.Response Implements IClaimsService.SaveCarrier
            Return Me.Execute(Of SaveCarrier.Request, SaveCarrier.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveCarrier(ByVal request As SaveCarrier.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveCarrier
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveCarrier(ByVal e As System.IAsyncResult) As SaveCarrier.Response Implements IClaimsService.EndSaveCarrier
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Carrier load and save use distinct request and response classes nested in LoadCarrier
        ''' and SaveCarrier. A response from one therefore cannot be returned from the other without
        ''' a compile error.
        ''' </summary>
        Public Function LoadCarrier(ByVal request As LoadCarrier.Request) As LoadCarrier.Response Implements IClaimsService.LoadCarrier
            Return Me.Execute(Of LoadCarrier.Request, LoadCarrier.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadCarrier(ByVal request As LoadCarrier.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadCarrier
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadCarrier(ByVal e As System.IAsyncResult) As LoadCarrier.Response Implements IClaimsService.EndLoadCarrier
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The list load has its own message family, so its response type is separate from the
        ''' single-carrier LoadCarrier.Response, even where the two may describe similar data.
        ''' </summary>
        Public Function LoadCarrierList(ByVal request As LoadCarrierList.Request) As LoadCarrierList.Response Implements IClaimsService.LoadCarrierList
            Return Me.Execute(Of LoadCarrierList.Request, LoadCarrierList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadCarrierList(ByVal request As LoadCarrierList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadCarrierList
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadCarrierList(ByVal e As System.IAsyncResult) As LoadCarrierList.Response Implements IClaimsService.EndLoadCarrierList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' This maintenance load is its own operation with its own name string,
        ''' "LoadCarrierMaintenance". It shares nothing with LoadCarrier or LoadCarrierList beyond
        ''' the common Execute path.
        ''' </summary>
        Public Function LoadCarrierMaintenance(ByVal request As LoadCarrierMaintenance.Request) As LoadCarrierMaintenance.Response Implements IClaimsService.LoadCarrierMaintenance
            Return Me.Execute(Of LoadCarrierMaintenance.Request, LoadCarrierMaintenance.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadCarrierMaintenance(ByVal request As LoadCarrierMaintenance.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadCarrierMaintenance
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadCarrierMaintenance(ByVal e As System.IAsyncResult) As LoadCarrierMaintenance.Response Implements IClaimsService.EndLoadCarrierMaintenance
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The adjuster group mirrors the carrier group: one save, one single load, one list load
        ''' and one maintenance load, each with its own nested message types.
        ''' </summary>
        Public Function SaveAdjuster(ByVal request As SaveAdjuster.Request) As SaveAdjuster.Response Implements IClaimsService.SaveAdjuster
            Return Me.Execute(Of SaveAdjuster.Request, SaveAdjuster.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAdjuster(ByVal request As SaveAdjuster.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveAdjuster
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAdjuster(ByVal e As System.IAsyncResult) As SaveAdjuster.Response Implements IClaimsService.EndSaveAdjuster
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' No fields are read or written here. Any contention between concurrent calls on one proxy
        ''' instance can therefore come only from state held in ProxyBase.
        ''' </summary>
        Public Function LoadAdjuster(ByVal request As LoadAdjuster.Request) As LoadAdjuster.Response Implements IClaimsService.LoadAdjuster
            Return Me.Execute(Of LoadAdjuster.Request, LoadAdjuster.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAdjuster(ByVal request As LoadAdjuster.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadAdjuster
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAdjuster(ByVal e As System.IAsyncResult) As LoadAdjuster.Response Implements IClaimsService.EndLoadAdjuster
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The reflected name here is "LoadAdjusterList". Adding a suffix to a method name changes
        ''' the string Execute receives, so the list and single-item operations never collide.
        ''' </summary>
        Public Function LoadAdjusterList(ByVal request As LoadAdjusterList.Request) As LoadAdjusterList.Response Implements IClaimsService.LoadAdjusterList
            Return Me.Execute(Of LoadAdjusterList.Request, LoadAdjusterList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAdjusterList(ByVal request As LoadAdjusterList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadAdjusterList
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAdjusterList(ByVal e As System.IAsyncResult) As LoadAdjusterList.Response Implements IClaimsService.EndLoadAdjusterList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' This follows the same Execute call shape as every other synchronous member, passing
        ''' "LoadAdjusterMaintenance" as the name.
        ''' </summary>
        Public Function LoadAdjusterMaintenance(ByVal request As LoadAdjusterMaintenance.Request) As LoadAdjusterMaintenance.Response Implements IClaimsService.LoadAdjusterMaintenance
            Return Me.Execute(Of LoadAdjusterMaintenance.Request, LoadAdjusterMaintenance.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAdjusterMaintenance(ByVal request As LoadAdjusterMaintenance.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadAdjusterMaintenance
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAdjusterMaintenance(ByVal e As System.IAsyncResult) As LoadAdjusterMaintenance.Response Implements IClaimsService.EndLoadAdjusterMaintenance
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The message families SaveDeptClaimFire, LoadDeptClaimFire, LoadDeptListClaimFire and
        ''' LoadDeptMaintenanceClaimFire follow the same save, load, list and maintenance-load shape
        ''' as the carrier and adjuster groups above.
        ''' </summary>
        Public Function SaveDeptClaimFire(ByVal request As SaveDeptClaimFire.Request) As SaveDeptClaimFire.Response Implements IClaimsService.SaveDeptClaimFire
            Return Me.Execute(Of SaveDeptClaimFire.Request, SaveDeptClaimFire.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveDeptClaimFire(ByVal request As SaveDeptClaimFire.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveDeptClaimFire
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveDeptClaimFire(ByVal e As System.IAsyncResult) As SaveDeptClaimFire.Response Implements IClaimsService.EndSaveDeptClaimFire
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The single-item load returns LoadDeptClaimFire.Response directly from Execute, with no
        ''' check on the request, so validation depends on what Execute and the service apply.
        ''' </summary>
        Public Function LoadDeptClaimFire(ByVal request As LoadDeptClaimFire.Request) As LoadDeptClaimFire.Response Implements IClaimsService.LoadDeptClaimFire
            Return Me.Execute(Of LoadDeptClaimFire.Request, LoadDeptClaimFire.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadDeptClaimFire(ByVal request As LoadDeptClaimFire.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadDeptClaimFire
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadDeptClaimFire(ByVal e As System.IAsyncResult) As LoadDeptClaimFire.Response Implements IClaimsService.EndLoadDeptClaimFire
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The word List sits in the middle of this name, not at the end. The reflected string is
        ''' "LoadDeptListClaimFire" exactly as declared, since reflection returns the declared name
        ''' unchanged.
        ''' </summary>
        Public Function LoadDeptListClaimFire(ByVal request As LoadDeptListClaimFire.Request) As LoadDeptListClaimFire.Response Implements IClaimsService.LoadDeptListClaimFire
            Return Me.Execute(Of LoadDeptListClaimFire.Request, LoadDeptListClaimFire.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadDeptListClaimFire(ByVal request As LoadDeptListClaimFire.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadDeptListClaimFire
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadDeptListClaimFire(ByVal e As System.IAsyncResult) As LoadDeptListClaimFire.Response Implements IClaimsService.EndLoadDeptListClaimFire
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The maintenance variant uses the name "LoadDeptMaintenanceClaimFire". Renaming only this
        ''' method would leave the other three in the group unaffected, because each reads its own
        ''' name.
        ''' </summary>
        Public Function LoadDeptMaintenanceClaimFire(ByVal request As LoadDeptMaintenanceClaimFire.Request) As LoadDeptMaintenanceClaimFire.Response Implements IClaimsService.LoadDeptMaintenanceClaimFire
            Return Me.Execute(Of LoadDeptMaintenanceClaimFire.Request, LoadDeptMaintenanceClaimFire.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadDeptMaintenanceClaimFire(ByVal request As LoadDeptMaintenanceClaimFire.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadDeptMaintenanceClaimFire
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadDeptMaintenanceClaimFire(ByVal e As System.IAsyncResult) As LoadDeptMaintenanceClaimFire.Response Implements IClaimsService.EndLoadDeptMaintenanceClaimFire
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Feature loads follow the same single Execute call. The list form passes
        ''' "LoadFeatureList" and returns LoadFeatureList.Response unmodified.
        ''' </summary>
        Public Function LoadFeatureList(ByVal request As LoadFeatureList.Request) As LoadFeatureList.Response Implements IClaimsService.LoadFeatureList
            Return Me.Execute(Of LoadFeatureList.Request, LoadFeatureList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadFeatureList(ByVal request As LoadFeatureList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadFeatureList
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFeatureList(ByVal e As System.IAsyncResult) As LoadFeatureList.Response Implements IClaimsService.EndLoadFeatureList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Passes "LoadFeatureDefault". Like every other member it neither copies nor wraps the
        ''' response, so the caller receives the exact object Execute returns.
        ''' </summary>
        Public Function LoadFeatureDefault(ByVal request As LoadFeatureDefault.Request) As LoadFeatureDefault.Response Implements IClaimsService.LoadFeatureDefault
            Return Me.Execute(Of LoadFeatureDefault.Request, LoadFeatureDefault.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadFeatureDefault(ByVal request As LoadFeatureDefault.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadFeatureDefault
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFeatureDefault(ByVal e As System.IAsyncResult) As LoadFeatureDefault.Response Implements IClaimsService.EndLoadFeatureDefault
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Dispatched like the loads. Whatever result this operation carries lives in
        ''' CountNotifyUnderwriting.Response, which this proxy returns without inspecting.
        ''' </summary>
        Public Function CountNotifyUnderwriting(ByVal request As CountNotifyUnderwriting.Request) As CountNotifyUnderwriting.Response Implements IClaimsService.CountNotifyUnderwriting
            Return Me.Execute(Of CountNotifyUnderwriting.Request, CountNotifyUnderwriting.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCountNotifyUnderwriting(ByVal request As CountNotifyUnderwriting.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCountNotifyUnderwriting
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCountNotifyUnderwriting(ByVal e As System.IAsyncResult) As CountNotifyUnderwriting.Response Implements IClaimsService.EndCountNotifyUnderwriting
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' This name begins with Get rather than Load or Save. Because the name is read from the
        ''' method itself, the prefix makes no difference to how this proxy calls Execute.
        ''' </summary>
        Public Function GetDeductAmtForClaimFeature(ByVal request As GetDeductAmtForClaimFeature.Request) As GetDeductAmtForClaimFeature.Response Implements IClaimsService.GetDeductAmtForClaimFeature
            Return Me.Execute(Of GetDeductAmtForClaimFeature.Request, GetDeductAmtForClaimFeature.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetDeductAmtForClaimFeature(ByVal request As GetDeductAmtForClaimFeature.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginGetDeductAmtForClaimFeature
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetDeductAmtForClaimFeature(ByVal e As System.IAsyncResult) As GetDeductAmtForClaimFeature.Response Implements IClaimsService.EndGetDeductAmtForClaimFeature
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' The reflected name "LoadFeature" is a prefix of both "LoadFeatureList" and
        ''' "LoadFeatureDefault", yet it stays a distinct string. Like the others, this operation
        ''' relies only on Execute.
        ''' </summary>
        Public Function LoadFeature(ByVal request As LoadFeature.Request) As LoadFeature.Response Implements IClaimsService.LoadFeature
            Return Me.Execute(Of LoadFeature.Request, LoadFeature.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name())
        End Function

#End Region

    End Class

End Namespace
