' Forwards each claims-service call for medical facilities, claimants, claim offices,
' claim-control vehicles and properties, and policy and version lookups to the generic Execute. It
' passes the request along with the calling method's own name, read through reflection. Each
' synchronous member is bound to its IClaimsService counterpart by an Implements clause and pairs
' the nested Request and Response types of one message class. The Begin/End pairs beside them are
' hidden from editor completion and throw NotImplementedException on every call, so results come
' only from the synchronous members. No fields are declared in this part of the class, so the
' wrappers share no state and need no call order.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService
Imports Diamond.Common.ErrorHandling
Imports System.Reflection
Imports System.Security.Permissions

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

#Region "Medical Facility Maintenance"
#Region "Async"
        ''' <summary>
        ''' Has the Begin shape of the asynchronous pattern (request, AsyncCallback, state object,
        ''' returning IAsyncResult) but throws before touching any argument, so the callback is
        ''' never invoked. EditorBrowsableState.Never only hides the member from code completion and
        ''' does not stop code from calling it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginDeleteMedicalProviderMedicalFacilityLink(request As DeleteMedicalProviderMedicalFacilityLink.Request, callback As AsyncCallback,
                                                      ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Any IAsyncResult passed in is ignored and the method throws at once; no Begin method in
        ''' this class part ever returns an IAsyncResult that could be passed here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndDeleteMedicalProviderMedicalFacilityLink(e As IAsyncResult) As DeleteMedicalProviderMedicalFacilityLink.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' Synchronous entry point for IClaimsService.LoadMedicalFacility. The request goes
        ''' unchanged to Execute, typed with the nested Request and Response of the
        ''' LoadMedicalFacility message class, and whatever Execute returns is handed back as the
        ''' response.
        ''' </summary>
        Public Function LoadMedicalFacility(request As LoadMedicalFacility.Request) As LoadMedicalFacility.Response Implements IClaimsService.LoadMedicalFacility
            ' GetCurrentMethod().Name() evaluates here to "LoadMedicalFacility", the name of this
            ' method. Renaming the method changes the string given to Execute even though the
            ' Implements binding would still compile.
            Return Execute(Of LoadMedicalFacility.Request, LoadMedicalFacility.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        ''' <summary>
        ''' Throws NotImplementedException regardless of input; within this class part the only
        ''' working path to a LoadMedicalFacility.Response is the synchronous LoadMedicalFacility.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadMedicalFacility(request As LoadMedicalFacility.Request, callback As AsyncCallback,
                                 ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadMedicalFacility(e As IAsyncResult) As LoadMedicalFacility.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' Same forwarding as LoadMedicalFacility but with the list message types. Reflection
        ''' yields "LoadMedicalFacilityList" here, so Execute can tell the two loads apart only by
        ''' that string and by the generic type arguments.
        ''' </summary>
        Public Function LoadMedicalFacilityList(request As LoadMedicalFacilityList.Request) As LoadMedicalFacilityList.Response Implements IClaimsService.LoadMedicalFacilityList
            Return Execute(Of LoadMedicalFacilityList.Request, LoadMedicalFacilityList.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        ''' <summary>
        ''' Both arguments beyond the request are accepted only to match the Begin signature; the
        ''' method throws before using any of them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadMedicalFacilityList(request As LoadMedicalFacilityList.Request, callback As AsyncCallback,
                                     ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadMedicalFacilityList(e As IAsyncResult) As LoadMedicalFacilityList.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' A save goes through the same Execute call as a load. The wrapper adds no checks, so any
        ''' validation or persistence of the facility depends on Execute and on what the request
        ''' carries.
        ''' </summary>
        Public Function SaveMedicalFacility(request As SaveMedicalFacility.Request) As SaveMedicalFacility.Response Implements IClaimsService.SaveMedicalFacility
            Return Execute(Of SaveMedicalFacility.Request, SaveMedicalFacility.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginSaveMedicalFacility(request As SaveMedicalFacility.Request, callback As AsyncCallback,
                                 ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndSaveMedicalFacility(e As IAsyncResult) As SaveMedicalFacility.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' The name passed is "LoadMedicalFacilityMaintenance". Because it is read at run time
        ''' rather than written as a literal, the same body pasted into another method would send
        ''' that other method's name, which keeps these one-line wrappers interchangeable.
        ''' </summary>
        Public Function LoadMedicalFacilityMaintenance(request As LoadMedicalFacilityMaintenance.Request) As LoadMedicalFacilityMaintenance.Response Implements IClaimsService.LoadMedicalFacilityMaintenance
            Return Execute(Of LoadMedicalFacilityMaintenance.Request, LoadMedicalFacilityMaintenance.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function


#Region "Async"
        ''' <summary>
        ''' Throws like the other Begin methods, so a caller wanting the maintenance data off its
        ''' own thread must run the synchronous LoadMedicalFacilityMaintenance itself.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadMedicalFacilityMaintenance(request As LoadMedicalFacilityMaintenance.Request, callback As AsyncCallback,
                                            ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadMedicalFacilityMaintenance(e As IAsyncResult) As LoadMedicalFacilityMaintenance.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Returns the Response object exactly as Execute produced it; the count is read from
        ''' GetMedicalFacilityProviderCount.Response by the caller, and a Nothing from Execute would
        ''' be passed back as Nothing without a check here.
        ''' </summary>
        Public Function GetMedicalFacilityProviderCount(request As GetMedicalFacilityProviderCount.Request) As GetMedicalFacilityProviderCount.Response Implements IClaimsService.GetMedicalFacilityProviderCount
            Return Execute(Of GetMedicalFacilityProviderCount.Request, GetMedicalFacilityProviderCount.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function


#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginGetMedicalFacilityProviderCount(request As GetMedicalFacilityProviderCount.Request, callback As AsyncCallback,
                                             ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndGetMedicalFacilityProviderCount(e As IAsyncResult) As GetMedicalFacilityProviderCount.Response
            Throw New NotImplementedException()
        End Function
#End Region
#End Region

#Region "Claimant Injury Maintenance"
        ''' <summary>
        ''' Forwards the request as it is; a Nothing request is not rejected here and reaches
        ''' Execute unchanged under the name "LoadClaimant".
        ''' </summary>
        Public Function LoadClaimant(request As LoadClaimant.Request) As LoadClaimant.Response Implements IClaimsService.LoadClaimant
            Return Execute(Of LoadClaimant.Request, LoadClaimant.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        ''' <summary>
        ''' The ByVal [object] parameter is the usual state argument of the Begin pattern, bracketed
        ''' because Object is a keyword; it is never read because the method throws first.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimant(request As LoadClaimant.Request, callback As AsyncCallback,
                          ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimant(e As IAsyncResult) As LoadClaimant.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Reflection yields "LoadClaimantInjury" here, which differs from the string
        ''' "LoadClaimant" only by its suffix, so each of the two calls is identified to Execute by
        ''' its exact method name.
        ''' </summary>
        Public Function LoadClaimantInjury(request As LoadClaimantInjury.Request) As LoadClaimantInjury.Response Implements IClaimsService.LoadClaimantInjury
            Return Execute(Of LoadClaimantInjury.Request, LoadClaimantInjury.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function


#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimantInjury(request As LoadClaimantInjury.Request, callback As AsyncCallback,
                                ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimantInjury(e As IAsyncResult) As LoadClaimantInjury.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' No Try block surrounds the Execute call, so an exception raised during a delete reaches
        ''' the caller directly instead of being folded into the DeleteClaimant.Response.
        ''' </summary>
        Public Function DeleteClaimant(request As DeleteClaimant.Request) As DeleteClaimant.Response Implements IClaimsService.DeleteClaimant
            Return Execute(Of DeleteClaimant.Request, DeleteClaimant.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function


#Region "Async"
        ''' <summary>
        ''' Throws NotImplementedException, so a delete cannot be started asynchronously through
        ''' this proxy; DeleteClaimant is the only working route.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginDeleteClaimant(request As DeleteClaimant.Request, callback As AsyncCallback,
                            ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndDeleteClaimant(e As IAsyncResult) As DeleteClaimant.Response
            Throw New NotImplementedException()
        End Function
#End Region
#End Region
#Region "Claim Office Maintenance"
        ''' <summary>
        ''' Forwards to Execute with the LoadClaimControlProperties message types and the name
        ''' "LoadClaimControlProperties"; which claim-control record is loaded depends only on the
        ''' request contents, since nothing else is passed.
        ''' </summary>
        Public Function LoadClaimControlProperties(request As LoadClaimControlProperties.Request) As LoadClaimControlProperties.Response Implements IClaimsService.LoadClaimControlProperties
            Return Execute(Of LoadClaimControlProperties.Request, LoadClaimControlProperties.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        ''' <summary>
        ''' Same throwing Begin form as the others; it does not start LoadClaimControlProperties in
        ''' the background.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimControlProperties(request As LoadClaimControlProperties.Request, callback As AsyncCallback,
                                        ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimControlProperties(e As IAsyncResult) As LoadClaimControlProperties.Response
            Throw New NotImplementedException()
        End Function
#End Region


        ''' <summary>
        ''' The method takes only the request and adds nothing to it, so any type selection for the
        ''' personnel list must already be carried in LoadClaimControlPersonnelByType.Request.
        ''' </summary>
        Public Function LoadClaimControlPersonnelByType(request As LoadClaimControlPersonnelByType.Request) As LoadClaimControlPersonnelByType.Response Implements IClaimsService.LoadClaimControlPersonnelByType
            Return Execute(Of LoadClaimControlPersonnelByType.Request, LoadClaimControlPersonnelByType.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimControlPersonnelByType(request As LoadClaimControlPersonnelByType.Request, callback As AsyncCallback,
                                             ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimControlPersonnelByType(e As IAsyncResult) As LoadClaimControlPersonnelByType.Response
            Throw New NotImplementedException()
        End Function
#End Region


        ''' <summary>
        ''' Sends "LoadClaimOfficeListForAdmin" as the operation name. The response comes straight
        ''' from Execute, so an empty list or a failure is reported however Execute and the Response
        ''' type report it.
        ''' </summary>
        Public Function LoadClaimOfficeListForAdmin(request As LoadClaimOfficeListForAdmin.Request) As LoadClaimOfficeListForAdmin.Response Implements IClaimsService.LoadClaimOfficeListForAdmin
            Return Execute(Of LoadClaimOfficeListForAdmin.Request, LoadClaimOfficeListForAdmin.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimOfficeListForAdmin(request As LoadClaimOfficeListForAdmin.Request, callback As AsyncCallback,
                                         ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimOfficeListForAdmin(e As IAsyncResult) As LoadClaimOfficeListForAdmin.Response
            Throw New NotImplementedException()
        End Function
#End Region


        ''' <summary>
        ''' Saves an office through Execute under the name "SaveClaimOffice". The returned Response
        ''' is the only result of the call, since this method changes no other state.
        ''' </summary>
        Public Function SaveClaimOffice(request As SaveClaimOffice.Request) As SaveClaimOffice.Response Implements IClaimsService.SaveClaimOffice
            Return Execute(Of SaveClaimOffice.Request, SaveClaimOffice.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginSaveClaimOffice(request As SaveClaimOffice.Request, callback As AsyncCallback,
                             ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndSaveClaimOffice(e As IAsyncResult) As SaveClaimOffice.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Loads claim-control vehicles through Execute. The request and response types must match
        ''' the pair Execute is given here, so changing either nested type means changing both
        ''' generic arguments together.
        ''' </summary>
        Public Function LoadClaimControlVehicles(request As LoadClaimControlVehicles.Request) As LoadClaimControlVehicles.Response Implements IClaimsService.LoadClaimControlVehicles
            Return Execute(Of LoadClaimControlVehicles.Request, LoadClaimControlVehicles.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginLoadClaimControlVehicles(request As LoadClaimControlVehicles.Request, callback As AsyncCallback,
                                      ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndLoadClaimControlVehicles(e As IAsyncResult) As LoadClaimControlVehicles.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Writes vehicles back through the same Execute path used by LoadClaimControlVehicles,
        ''' under the name "SaveClaimControlVehicles".
        ''' </summary>
        Public Function SaveClaimControlVehicles(request As SaveClaimControlVehicles.Request) As SaveClaimControlVehicles.Response Implements IClaimsService.SaveClaimControlVehicles
            Return Execute(Of SaveClaimControlVehicles.Request, SaveClaimControlVehicles.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginSaveClaimControlVehicles(request As SaveClaimControlVehicles.Request, callback As AsyncCallback,
                                      ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndSaveClaimControlVehicles(e As IAsyncResult) As SaveClaimControlVehicles.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Validation is requested through Execute under the name "ValidateClaimControlVehicle".
        ''' This wrapper calls neither SaveClaimControlVehicles nor any other member, so the order
        ''' of validate and save is left to the caller.
        ''' </summary>
        Public Function ValidateClaimControlVehicle(request As ValidateClaimControlVehicle.Request) As ValidateClaimControlVehicle.Response Implements IClaimsService.ValidateClaimControlVehicle
            Return Execute(Of ValidateClaimControlVehicle.Request, ValidateClaimControlVehicle.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        ''' <summary>
        ''' Throws NotImplementedException; vehicle validation is reachable only through the
        ''' synchronous ValidateClaimControlVehicle.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginValidateClaimControlVehicle(request As ValidateClaimControlVehicle.Request, callback As AsyncCallback,
                                         ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndValidateClaimControlVehicle(e As IAsyncResult) As ValidateClaimControlVehicle.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Deletes a claim-control property through Execute; as with the other deletes here, the
        ''' outcome is reported only through the returned Response or an exception from Execute.
        ''' </summary>
        Public Function DeleteClaimControlProperty(request As DeleteClaimControlProperty.Request) As DeleteClaimControlProperty.Response Implements IClaimsService.DeleteClaimControlProperty
            Return Execute(Of DeleteClaimControlProperty.Request, DeleteClaimControlProperty.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginDeleteClaimControlProperty(request As DeleteClaimControlProperty.Request, callback As AsyncCallback,
                                        ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndDeleteClaimControlProperty(e As IAsyncResult) As DeleteClaimControlProperty.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Same delete forwarding as DeleteClaimControlProperty, but with the vehicle message types
        ''' and the name "DeleteClaimControlVehicle".
        ''' </summary>
        Public Function DeleteClaimControlVehicle(request As DeleteClaimControlVehicle.Request) As DeleteClaimControlVehicle.Response Implements IClaimsService.DeleteClaimControlVehicle
            Return Execute(Of DeleteClaimControlVehicle.Request, DeleteClaimControlVehicle.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginDeleteClaimControlVehicle(request As DeleteClaimControlVehicle.Request, callback As AsyncCallback,
                                       ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndDeleteClaimControlVehicle(e As IAsyncResult) As DeleteClaimControlVehicle.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Forwards to Execute with the SaveClaimantVehicleNum message types; reflection yields the
        ''' string "SaveClaimantVehicleNum" for the operation name.
        ''' </summary>
        Public Function SaveClaimantVehicleNum(request As SaveClaimantVehicleNum.Request) As SaveClaimantVehicleNum.Response Implements IClaimsService.SaveClaimantVehicleNum
            Return Execute(Of SaveClaimantVehicleNum.Request, SaveClaimantVehicleNum.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginSaveClaimantVehicleNum(request As SaveClaimantVehicleNum.Request, callback As AsyncCallback,
                                    ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndSaveClaimantVehicleNum(e As IAsyncResult) As SaveClaimantVehicleNum.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' Saving properties mirrors LoadClaimControlProperties: the same Execute call, differing
        ''' only in the message types and in the name "SaveClaimControlProperties".
        ''' </summary>
        Public Function SaveClaimControlProperties(request As SaveClaimControlProperties.Request) As SaveClaimControlProperties.Response Implements IClaimsService.SaveClaimControlProperties
            Return Execute(Of SaveClaimControlProperties.Request, SaveClaimControlProperties.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginSaveClaimControlProperties(request As SaveClaimControlProperties.Request, callback As AsyncCallback,
                                        ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndSaveClaimControlProperties(e As IAsyncResult) As SaveClaimControlProperties.Response
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' A lookup call built the same way as the maintenance calls. The identifiers it returns
        ''' are found in GetPolicyIdNumForClaimControlId.Response, and this wrapper neither caches
        ''' nor checks them.
        ''' </summary>
        Public Function GetPolicyIdNumForClaimControlId(request As GetPolicyIdNumForClaimControlId.Request) As GetPolicyIdNumForClaimControlId.Response Implements IClaimsService.GetPolicyIdNumForClaimControlId
            Return Execute(Of GetPolicyIdNumForClaimControlId.Request, GetPolicyIdNumForClaimControlId.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginGetPolicyIdNumForClaimControlId(request As GetPolicyIdNumForClaimControlId.Request, callback As AsyncCallback,
                                             ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndGetPolicyIdNumForClaimControlId(e As IAsyncResult) As GetPolicyIdNumForClaimControlId.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' Forwards the claim-number lookup under the name "GetIdsForClaimNumber"; a repeated call
        ''' sends a new Execute each time, since nothing here keeps earlier results.
        ''' </summary>
        Public Function GetIdsForClaimNumber(request As GetIdsForClaimNumber.Request) As GetIdsForClaimNumber.Response Implements IClaimsService.GetIdsForClaimNumber
            Return Execute(Of GetIdsForClaimNumber.Request, GetIdsForClaimNumber.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

        ''' <summary>
        ''' Hidden from completion and throwing like every other Begin method in this class part.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginGetIdsForClaimNumber(request As GetIdsForClaimNumber.Request, callback As AsyncCallback,
                                  ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndGetIdsForClaimNumber(e As IAsyncResult) As GetIdsForClaimNumber.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' The search values travel only inside the request; the wrapper passes them to Execute
        ''' untouched under the name "GetPolicyIdNumForPolicyNoLossDate".
        ''' </summary>
        Public Function GetPolicyIdNumForPolicyNoLossDate(request As GetPolicyIdNumForPolicyNoLossDate.Request) As GetPolicyIdNumForPolicyNoLossDate.Response Implements IClaimsService.GetPolicyIdNumForPolicyNoLossDate
            Return Execute(Of GetPolicyIdNumForPolicyNoLossDate.Request, GetPolicyIdNumForPolicyNoLossDate.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginGetPolicyIdNumForPolicyNoLossDate(request As GetPolicyIdNumForPolicyNoLossDate.Request, callback As AsyncCallback,
                                               ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndGetPolicyIdNumForPolicyNoLossDate(e As IAsyncResult) As GetPolicyIdNumForPolicyNoLossDate.Response
            Throw New NotImplementedException()
        End Function
#End Region
        ''' <summary>
        ''' Forwards to Execute with the GetVersionIdForClaimControlId message types; the version id
        ''' comes back inside the Response that Execute produces.
        ''' </summary>
        Public Function GetVersionIdForClaimControlId(request As GetVersionIdForClaimControlId.Request) As GetVersionIdForClaimControlId.Response Implements IClaimsService.GetVersionIdForClaimControlId
            Return Execute(Of GetVersionIdForClaimControlId.Request, GetVersionIdForClaimControlId.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function
#Region "Async"
        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        BeginGetVersionIdForClaimControlId(request As GetVersionIdForClaimControlId.Request, callback As AsyncCallback,
                                           ByVal [object] As Object) As IAsyncResult
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(
            System.ComponentModel.EditorBrowsableState.Never)>
        Public Function _
        EndGetVersionIdForClaimControlId(e As IAsyncResult) As GetVersionIdForClaimControlId.Response
            Throw New NotImplementedException()
        End Function
#End Region


        ''' <summary>
        ''' Here the method name and the message class differ. The generic arguments come from
        ''' GetVersionIdForPolicyIdVer, but reflection yields "GetVersionIdForPolicyIdNum", so
        ''' Execute receives this method's name rather than the message class name. This member also
        ''' has no Begin/End pair beside it.
        ''' </summary>
        Public Function GetVersionIdForPolicyIdNum(request As GetVersionIdForPolicyIdVer.Request) As GetVersionIdForPolicyIdVer.Response Implements IClaimsService.GetVersionIdForPolicyIdNum
            Return Execute(Of GetVersionIdForPolicyIdVer.Request, GetVersionIdForPolicyIdVer.Response)(request, MethodBase.GetCurrentMethod().Name())
        End Function

    End Class


End Namespace
