' Forwards administration requests to the inherited Execute method: gridview layouts, user lists,
' workflow-queue links, aircraft and airport lookups, EFT routing numbers, IP address restrictions
' and department codes. Each call pairs a typed Request with its matching Response type and an
' operation name. Every synchronous method passes its request straight to Execute and returns the
' result unchanged, and this part of the class keeps no state of its own. The operation name is
' either read by reflection from the running method or written as a literal equal to the method's
' name. The Begin/End members only fill the asynchronous signatures of the interface and throw
' NotImplementedException when called.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.ServiceModel.Web

Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies

Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements Interfaces.IAdministrationService

#Region "Saves a collection of gridview layouts"

    ''' <summary>
    ''' Saves a set of gridview layouts in one call. The generic arguments fix both the request type
    ''' sent and the response type Execute must return.
    ''' </summary>
    Public Function SaveUserGridviewLayouts(ByVal request As SaveUserGridviewLayouts.Request) As SaveUserGridviewLayouts.Response Implements Interfaces.IAdministrationService.SaveUserGridviewLayouts
        ' Here GetCurrentMethod().Name evaluates to "SaveUserGridviewLayouts", so the operation
        ' name always matches this method's own name. If the method is renamed, the name passed to
        ' Execute changes with it.
        Return Execute(Of SaveUserGridviewLayouts.Request, SaveUserGridviewLayouts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never hides this member from IntelliSense completion. Callers using the
    ''' proxy from code therefore see only the synchronous SaveUserGridviewLayouts.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveUserGridviewLayouts(ByVal request As SaveUserGridviewLayouts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveUserGridviewLayouts
        ' Any caller that reaches this asynchronous entry point gets NotImplementedException
        ' rather than an IAsyncResult. The request, callback and state arguments are never read.
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' This End counterpart likewise throws. No IAsyncResult from the matching Begin method can
    ''' ever be passed in, since that method also throws.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveUserGridviewLayouts(ByVal e As IAsyncResult) As SaveUserGridviewLayouts.Response Implements Interfaces.IAdministrationService.EndSaveUserGridviewLayouts
        Throw New NotImplementedException
    End Function

#End Region

#Region "Loads a collection of gridview layouts"

    ''' <summary>
    ''' Loads gridview layouts through the same Execute path as the save call above. The reflection
    ''' lookup resolves to "LoadUserGridviewLayouts".
    ''' </summary>
    Public Function LoadUserGridviewLayouts(ByVal request As LoadUserGridviewLayouts.Request) As LoadUserGridviewLayouts.Response Implements Interfaces.IAdministrationService.LoadUserGridviewLayouts
        Return Execute(Of LoadUserGridviewLayouts.Request, LoadUserGridviewLayouts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Like every other Begin member in this file, this satisfies the interface signature only. It
    ''' throws before touching its arguments.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadUserGridviewLayouts(ByVal request As LoadUserGridviewLayouts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadUserGridviewLayouts
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' Throws NotImplementedException on any call, so nothing here ever completes an asynchronous
    ''' load.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadUserGridviewLayouts(ByVal e As IAsyncResult) As LoadUserGridviewLayouts.Response Implements Interfaces.IAdministrationService.EndLoadUserGridviewLayouts
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load User List for user selected criteria"

    ''' <summary>
    ''' Returns the user list for criteria carried in the request. Which criteria apply is decided
    ''' by the request type and by Execute, not by this method.
    ''' </summary>
    Public Function LoadCustomUserList(ByVal request As LoadCustomUserList.Request) As LoadCustomUserList.Response Implements Interfaces.IAdministrationService.LoadCustomUserList
        ' The literal "LoadCustomUserList" must spell this method's name exactly. Unlike the
        ' reflection form, it does not follow a rename, so the method name and the string have to
        ' be changed together.
        Return Execute(Of LoadCustomUserList.Request, LoadCustomUserList.Response)(request, "LoadCustomUserList")
    End Function

    ''' <summary>
    ''' Hidden from editor completion in the same way as the other Begin members, and it throws on
    ''' any call.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCustomUserList(ByVal request As LoadCustomUserList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadCustomUserList
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws NotImplementedException, so the synchronous LoadCustomUserList is the only working
    ''' route for this operation.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCustomUserList(ByVal e As IAsyncResult) As LoadCustomUserList.Response Implements Interfaces.IAdministrationService.EndLoadCustomUserList
        Throw New NotImplementedException()
    End Function

#End Region

    ''' <summary>
    ''' Links workflow queues to a security group. Only a synchronous form exists in this file, with
    ''' no Begin/End pair beside it.
    ''' </summary>
    Public Function AddWorkflowQueuesToSecurityGroup(ByVal request As AddWorkflowQueuesToSecurityGroup.Request) As AddWorkflowQueuesToSecurityGroup.Response Implements Interfaces.IAdministrationService.AddWorkflowQueuesToSecurityGroup
        ' Passes its name as a literal, so it is subject to the same rename rule as
        ' LoadCustomUserList.
        Return Execute(Of AddWorkflowQueuesToSecurityGroup.Request, AddWorkflowQueuesToSecurityGroup.Response)(request, "AddWorkflowQueuesToSecurityGroup")
    End Function

    ''' <summary>
    ''' Reads the existing queue-to-group links. It sits alongside the add and remove calls, which
    ''' change those same links.
    ''' </summary>
    Public Function LoadSecurityGroupWorkflowQueueLinks(ByVal request As LoadSecurityGroupWorkflowQueueLinks.Request) As LoadSecurityGroupWorkflowQueueLinks.Response Implements Interfaces.IAdministrationService.LoadSecurityGroupWorkflowQueueLinks
        Return Execute(Of LoadSecurityGroupWorkflowQueueLinks.Request, LoadSecurityGroupWorkflowQueueLinks.Response)(request, "LoadSecurityGroupWorkflowQueueLinks")
    End Function

    ''' <summary>
    ''' Removes queue links from a security group. The literal operation name has to stay identical
    ''' to the method name, as with the add call.
    ''' </summary>
    Public Function RemoveWorkflowQueuesFromSecurityGroup(ByVal request As RemoveWorkflowQueuesFromSecurityGroup.Request) As RemoveWorkflowQueuesFromSecurityGroup.Response Implements Interfaces.IAdministrationService.RemoveWorkflowQueuesFromSecurityGroup
        Return Execute(Of RemoveWorkflowQueuesFromSecurityGroup.Request, RemoveWorkflowQueuesFromSecurityGroup.Response)(request, "RemoveWorkflowQueuesFromSecurityGroup")
    End Function

    ''' <summary>
    ''' Loads a hurricane blackout by the identifier in the request. The literal name sent is
    ''' "LoadHurricaneBlackoutById".
    ''' </summary>
    Public Function LoadHurricaneBlackoutById(ByVal request As LoadHurricaneBlackoutById.Request) As LoadHurricaneBlackoutById.Response Implements Interfaces.IAdministrationService.LoadHurricaneBlackoutById
        Return Execute(Of LoadHurricaneBlackoutById.Request, LoadHurricaneBlackoutById.Response)(request, "LoadHurricaneBlackoutById")
    End Function


#Region "Admin Aircraft Lookup"

    ''' <summary>
    ''' Opens the aircraft group, which has four operations: LoadAircraftMakeModelFor,
    ''' LoadAdminAircraftMakeModel, LookupAdminAircraftMakeModel and SaveAdminAircraftMakeModel.
    ''' Each has a working synchronous call and a throwing Begin/End pair.
    ''' </summary>
    Public Function LoadAircraftMakeModelFor(ByVal request As LoadAircraftMakeModelFor.Request) As LoadAircraftMakeModelFor.Response Implements Interfaces.IAdministrationService.LoadAircraftMakeModelFor
        Return Execute(Of LoadAircraftMakeModelFor.Request, LoadAircraftMakeModelFor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The asynchronous pair for LoadAircraftMakeModelFor exists only for the interface. Both
    ''' halves throw.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAircraftMakeModelFor(ByVal request As LoadAircraftMakeModelFor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAircraftMakeModelFor
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAircraftMakeModelFor(ByVal e As IAsyncResult) As LoadAircraftMakeModelFor.Response Implements Interfaces.IAdministrationService.EndLoadAircraftMakeModelFor
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' Loads the admin aircraft make/model data. The name sent is resolved by reflection to
    ''' "LoadAdminAircraftMakeModel".
    ''' </summary>
    Public Function LoadAdminAircraftMakeModel(ByVal request As LoadAdminAircraftMakeModel.Request) As LoadAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.LoadAdminAircraftMakeModel
        Return Execute(Of LoadAdminAircraftMakeModel.Request, LoadAdminAircraftMakeModel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAdminAircraftMakeModel(ByVal request As LoadAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAdminAircraftMakeModel(ByVal e As IAsyncResult) As LoadAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.EndLoadAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The Lookup variant uses its own Request/Response types. Execute receives the name
    ''' "LookupAdminAircraftMakeModel", which keeps it distinct from the Load call above.
    ''' </summary>
    Public Function LookupAdminAircraftMakeModel(ByVal request As LookupAdminAircraftMakeModel.Request) As LookupAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.LookupAdminAircraftMakeModel
        Return Execute(Of LookupAdminAircraftMakeModel.Request, LookupAdminAircraftMakeModel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLookupAdminAircraftMakeModel(ByVal request As LookupAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLookupAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLookupAdminAircraftMakeModel(ByVal e As IAsyncResult) As LookupAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.EndLookupAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' Saves admin aircraft make/model data. The returned response comes straight from Execute
    ''' without any inspection here.
    ''' </summary>
    Public Function SaveAdminAircraftMakeModel(ByVal request As SaveAdminAircraftMakeModel.Request) As SaveAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.SaveAdminAircraftMakeModel
        Return Execute(Of SaveAdminAircraftMakeModel.Request, SaveAdminAircraftMakeModel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveAdminAircraftMakeModel(ByVal request As SaveAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveAdminAircraftMakeModel(ByVal e As IAsyncResult) As SaveAdminAircraftMakeModel.Response Implements Interfaces.IAdministrationService.EndSaveAdminAircraftMakeModel
        Throw New NotImplementedException
    End Function

#End Region

#Region "Admin Airport Lookup"

    ''' <summary>
    ''' Opens the airport group, which mirrors the aircraft group: Load...For, LoadAdmin...,
    ''' LookupAdmin... and SaveAdmin... Each has the same pattern of a working synchronous call plus
    ''' a throwing Begin/End pair.
    ''' </summary>
    Public Function LoadAirportLookupFor(ByVal request As LoadAirportLookupFor.Request) As LoadAirportLookupFor.Response Implements Interfaces.IAdministrationService.LoadAirportLookupFor
        Return Execute(Of LoadAirportLookupFor.Request, LoadAirportLookupFor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAirportLookupFor(ByVal request As LoadAirportLookupFor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAirportLookupFor
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAirportLookupFor(ByVal e As IAsyncResult) As LoadAirportLookupFor.Response Implements Interfaces.IAdministrationService.EndLoadAirportLookupFor
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' Loads the admin airport lookup. Reflection supplies "LoadAdminAirportLookup" as the
    ''' operation name.
    ''' </summary>
    Public Function LoadAdminAirportLookup(ByVal request As LoadAdminAirportLookup.Request) As LoadAdminAirportLookup.Response Implements Interfaces.IAdministrationService.LoadAdminAirportLookup
        Return Execute(Of LoadAdminAirportLookup.Request, LoadAdminAirportLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAdminAirportLookup(ByVal request As LoadAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAdminAirportLookup
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAdminAirportLookup(ByVal e As IAsyncResult) As LoadAdminAirportLookup.Response Implements Interfaces.IAdministrationService.EndLoadAdminAirportLookup
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The method name repeats "Lookup", so the name sent is exactly "LookupAdminAirportLookup".
    ''' This text is what the reflection call produces.
    ''' </summary>
    Public Function LookupAdminAirportLookup(ByVal request As LookupAdminAirportLookup.Request) As LookupAdminAirportLookup.Response Implements Interfaces.IAdministrationService.LookupAdminAirportLookup
        Return Execute(Of LookupAdminAirportLookup.Request, LookupAdminAirportLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLookupAdminAirportLookup(ByVal request As LookupAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLookupAdminAirportLookup
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLookupAdminAirportLookup(ByVal e As IAsyncResult) As LookupAdminAirportLookup.Response Implements Interfaces.IAdministrationService.EndLookupAdminAirportLookup
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' Saves the admin airport lookup and returns Execute's typed response unchanged.
    ''' </summary>
    Public Function SaveAdminAirportLookup(ByVal request As SaveAdminAirportLookup.Request) As SaveAdminAirportLookup.Response Implements Interfaces.IAdministrationService.SaveAdminAirportLookup
        Return Execute(Of SaveAdminAirportLookup.Request, SaveAdminAirportLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveAdminAirportLookup(ByVal request As SaveAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAdminAirportLookup
        Throw New NotImplementedException
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveAdminAirportLookup(ByVal e As IAsyncResult) As SaveAdminAirportLookup.Response Implements Interfaces.IAdministrationService.EndSaveAdminAirportLookup
        Throw New NotImplementedException
    End Function

#End Region

    ''' <summary>
    ''' Starts the EFT routing number calls: load one, load a list, delete and save. All four are
    ''' synchronous, and none has a Begin/End pair.
    ''' </summary>
    Public Function LoadEFTRoutingNumber(ByVal request As LoadEFTRoutingNumber.Request) As LoadEFTRoutingNumber.Response Implements Interfaces.IAdministrationService.LoadEFTRoutingNumber
        Return Execute(Of LoadEFTRoutingNumber.Request, LoadEFTRoutingNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The list form uses its own Request/Response types, separate from the single-item load above.
    ''' </summary>
    Public Function LoadEFTRoutingNumberList(ByVal request As LoadEFTRoutingNumberList.Request) As LoadEFTRoutingNumberList.Response Implements Interfaces.IAdministrationService.LoadEFTRoutingNumberList
        Return Execute(Of LoadEFTRoutingNumberList.Request, LoadEFTRoutingNumberList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Deletes an EFT routing number. Anything this call reports comes back in the response that
    ''' Execute returns.
    ''' </summary>
    Public Function DeleteEFTRoutingNumber(ByVal request As DeleteEFTRoutingNumber.Request) As DeleteEFTRoutingNumber.Response Implements Interfaces.IAdministrationService.DeleteEFTRoutingNumber
        Return Execute(Of DeleteEFTRoutingNumber.Request, DeleteEFTRoutingNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Saves an EFT routing number. The reflection name is "SaveEFTRoutingNumber".
    ''' </summary>
    Public Function SaveEFTRoutingNumber(ByVal request As SaveEFTRoutingNumber.Request) As SaveEFTRoutingNumber.Response Implements Interfaces.IAdministrationService.SaveEFTRoutingNumber
        Return Execute(Of SaveEFTRoutingNumber.Request, SaveEFTRoutingNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Loads IP address restrictions for a security group. The operation name is given as a literal
    ''' rather than through reflection.
    ''' </summary>
    Public Function LoadSecurityGroupIPAddressRestrictions(ByVal request As LoadSecurityGroupIPAddressRestrictions.Request) As LoadSecurityGroupIPAddressRestrictions.Response Implements Interfaces.IAdministrationService.LoadSecurityGroupIPAddressRestrictions
        Return Execute(Of LoadSecurityGroupIPAddressRestrictions.Request, LoadSecurityGroupIPAddressRestrictions.Response)(request, "LoadSecurityGroupIPAddressRestrictions")
    End Function

    ''' <summary>
    ''' Saves those restrictions. The literal here, too, must equal the method name.
    ''' </summary>
    Public Function SaveSecurityGroupIPAddressRestrictions(ByVal request As SaveSecurityGroupIPAddressRestrictions.Request) As SaveSecurityGroupIPAddressRestrictions.Response Implements Interfaces.IAdministrationService.SaveSecurityGroupIPAddressRestrictions
        Return Execute(Of SaveSecurityGroupIPAddressRestrictions.Request, SaveSecurityGroupIPAddressRestrictions.Response)(request, "SaveSecurityGroupIPAddressRestrictions")
    End Function

    ''' <summary>
    ''' Loads location department codes. Its matching save call follows directly below.
    ''' </summary>
    Public Function LoadLocationDepartmentCodes(ByVal request As LoadLocationDepartmentCodes.Request) As LoadLocationDepartmentCodes.Response Implements Interfaces.IAdministrationService.LoadLocationDepartmentCodes
        Return Execute(Of LoadLocationDepartmentCodes.Request, LoadLocationDepartmentCodes.Response)(request, "LoadLocationDepartmentCodes")
    End Function

    ''' <summary>
    ''' Saves location department codes, again naming the operation with a literal.
    ''' </summary>
    Public Function SaveLocationDepartmentCodes(ByVal request As SaveLocationDepartmentCodes.Request) As SaveLocationDepartmentCodes.Response Implements Interfaces.IAdministrationService.SaveLocationDepartmentCodes
        Return Execute(Of SaveLocationDepartmentCodes.Request, SaveLocationDepartmentCodes.Response)(request, "SaveLocationDepartmentCodes")
    End Function


    ''' <summary>
    ''' Updates agency errors-and-omissions information. This is the last operation in this part of
    ''' the class.
    ''' </summary>
    Public Function UpdateAgencyErrorAndOmissionsInfo(ByVal request As UpdateAgencyErrorAndOmissionsInfo.Request) As UpdateAgencyErrorAndOmissionsInfo.Response Implements Interfaces.IAdministrationService.UpdateAgencyErrorAndOmissionsInfo
        ' The literal "UpdateAgencyErrorAndOmissionsInfo" matches the method name character for
        ' character, as every literal in this file does.
        Return Execute(Of UpdateAgencyErrorAndOmissionsInfo.Request, UpdateAgencyErrorAndOmissionsInfo.Response)(request, "UpdateAgencyErrorAndOmissionsInfo")
    End Function
End Class

End Namespace
