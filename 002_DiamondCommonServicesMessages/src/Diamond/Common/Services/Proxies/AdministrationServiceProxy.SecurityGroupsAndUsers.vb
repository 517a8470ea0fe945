' Forwards security group, state holiday and user administration calls of IAdministrationService
' to the Execute method inherited from ProxyBase. Execute receives the caller's request object and
' an operation name. Each method is a one-line pass-through: it names its own Request and Response
' message types as Execute's type arguments and returns Execute's result unchanged, with no checks
' or transformation in this file. Most methods get the operation name by reflecting on themselves,
' so the string matches the method name. One method writes the name as a literal. The methods
' share no state here and need no particular call order.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class AdministrationServiceProxy
        Inherits ProxyBase
        Implements IAdministrationService

        ''' <summary>
        ''' MethodBase.GetCurrentMethod().Name yields "LoadSecurityGroups" at this point, so
        ''' renaming the method also changes the operation name Execute receives. The Implements
        ''' clause ties it to the interface member independently of that name.
        ''' </summary>
        Public Function LoadSecurityGroups(request As LoadSecurityGroups.Request) As LoadSecurityGroups.Response Implements IAdministrationService.LoadSecurityGroups
            Return Execute(Of LoadSecurityGroups.Request, LoadSecurityGroups.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The Request and Response types are nested in the message type of the same name. Copying
        ''' a line to add a new operation means changing both type arguments as well as the
        ''' parameter and return types.
        ''' </summary>
        Public Function LoadUsersInSecurityGroup(request As LoadUsersInSecurityGroup.Request) As LoadUsersInSecurityGroup.Response Implements IAdministrationService.LoadUsersInSecurityGroup
            Return Execute(Of LoadUsersInSecurityGroup.Request, LoadUsersInSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This is the reverse lookup of LoadUsersInSecurityGroup: it starts from a user instead of
        ''' a group. The proxy treats the two identically apart from the message types and the
        ''' reflected name.
        ''' </summary>
        Public Function LoadSecurityGroupsForUser(request As LoadSecurityGroupsForUser.Request) As LoadSecurityGroupsForUser.Response Implements IAdministrationService.LoadSecurityGroupsForUser
            Return Execute(Of LoadSecurityGroupsForUser.Request, LoadSecurityGroupsForUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Each kind of member is taken out of a group through its own request type. The four
        ''' Remove methods offer no combined call, so removing several kinds takes one call per
        ''' kind.
        ''' </summary>
        Public Function RemoveAuthorityTemplatesFromSecurityGroup(request As RemoveAuthorityTemplatesFromSecurityGroup.Request) As RemoveAuthorityTemplatesFromSecurityGroup.Response Implements IAdministrationService.RemoveAuthorityTemplatesFromSecurityGroup
            Return Execute(Of RemoveAuthorityTemplatesFromSecurityGroup.Request, RemoveAuthorityTemplatesFromSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function RemoveCompaniesFromSecurityGroup(request As RemoveCompaniesFromSecurityGroup.Request) As RemoveCompaniesFromSecurityGroup.Response Implements IAdministrationService.RemoveCompaniesFromSecurityGroup
            Return Execute(Of RemoveCompaniesFromSecurityGroup.Request, RemoveCompaniesFromSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The spelling "Categorys" belongs to the method name, so it is also the exact operation
        ''' string reflection produces here. Changing the spelling would change what Execute
        ''' receives.
        ''' </summary>
        Public Function RemoveUserCategorysFromSecurityGroup(request As RemoveUserCategorysFromSecurityGroup.Request) As RemoveUserCategorysFromSecurityGroup.Response Implements IAdministrationService.RemoveUserCategorysFromSecurityGroup
            Return Execute(Of RemoveUserCategorysFromSecurityGroup.Request, RemoveUserCategorysFromSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function RemoveUsersFromSecurityGroup(request As RemoveUsersFromSecurityGroup.Request) As RemoveUsersFromSecurityGroup.Response Implements IAdministrationService.RemoveUsersFromSecurityGroup
            Return Execute(Of RemoveUsersFromSecurityGroup.Request, RemoveUsersFromSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Saving goes through a single Save request. This proxy exposes no separate create or
        ''' delete operation for security groups.
        ''' </summary>
        Public Function SaveSecurityGroup(request As SaveSecurityGroup.Request) As SaveSecurityGroup.Response Implements IAdministrationService.SaveSecurityGroup
            Return Execute(Of SaveSecurityGroup.Request, SaveSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' State holidays use three operations: load, save and delete. Each forwards its own
        ''' message pair in the same way as the security group methods.
        ''' </summary>
        Public Function LoadStateHolidays(request As LoadStateHolidays.Request) As LoadStateHolidays.Response Implements IAdministrationService.LoadStateHolidays
            Return Execute(Of LoadStateHolidays.Request, LoadStateHolidays.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function SaveStateHoliday(request As SaveStateHoliday.Request) As SaveStateHoliday.Response Implements IAdministrationService.SaveStateHoliday
            Return Execute(Of SaveStateHoliday.Request, SaveStateHoliday.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function DeleteStateHoliday(request As DeleteStateHoliday.Request) As DeleteStateHoliday.Response Implements IAdministrationService.DeleteStateHoliday
            Return Execute(Of DeleteStateHoliday.Request, DeleteStateHoliday.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function SyncDiamondToComposerLoadData(request As SyncDiamondToComposerLoadData.Request) As SyncDiamondToComposerLoadData.Response Implements IAdministrationService.SyncDiamondToComposerLoadData
            Return Execute(Of SyncDiamondToComposerLoadData.Request, SyncDiamondToComposerLoadData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The reflected operation name is exactly "LoadvUser", lowercase v included, because it is
        ''' taken verbatim from the method name.
        ''' </summary>
        Public Function LoadvUser(request As LoadvUser.Request) As LoadvUser.Response Implements IAdministrationService.LoadvUser
            Return Execute(Of LoadvUser.Request, LoadvUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadUserLinks(request As LoadUserLinks.Request) As LoadUserLinks.Response Implements IAdministrationService.LoadUserLinks
            Return Execute(Of LoadUserLinks.Request, LoadUserLinks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function SaveUserQueues(request As SaveUserQueues.Request) As SaveUserQueues.Response Implements IAdministrationService.SaveUserQueues
            Return Execute(Of SaveUserQueues.Request, SaveUserQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Deletion is forwarded like any load. Nothing in the proxy asks for confirmation or
        ''' checks the request before Execute runs.
        ''' </summary>
        Public Function DeleteDiamondUser(request As DeleteDiamondUser.Request) As DeleteDiamondUser.Response Implements IAdministrationService.DeleteDiamondUser
            Return Execute(Of DeleteDiamondUser.Request, DeleteDiamondUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadDiamondUsers(request As LoadDiamondUsers.Request) As LoadDiamondUsers.Response Implements IAdministrationService.LoadDiamondUsers
            Return Execute(Of LoadDiamondUsers.Request, LoadDiamondUsers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This method passes the literal "LoadAgencyUserList" instead of reading its own name, so
        ''' the string stays fixed if the method is renamed. It currently equals the method name, so
        ''' either form sends the same value.
        ''' </summary>
        Public Function LoadAgencyUserList(request As LoadAgencyUserList.Request) As LoadAgencyUserList.Response Implements IAdministrationService.LoadAgencyUserList
            Return Execute(Of LoadAgencyUserList.Request, LoadAgencyUserList.Response)(request, "LoadAgencyUserList")
        End Function

        ''' <summary>
        ''' LoadActiveUsers, LoadAllOtherUsers and LoadAllUsers are distinct operations with
        ''' separate message types. Any filtering among them is done beyond this proxy, which only
        ''' passes the request on.
        ''' </summary>
        Public Function LoadActiveUsers(request As LoadActiveUsers.Request) As LoadActiveUsers.Response Implements IAdministrationService.LoadActiveUsers
            Return Execute(Of LoadActiveUsers.Request, LoadActiveUsers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadAllOtherUsers(request As LoadAllOtherUsers.Request) As LoadAllOtherUsers.Response Implements IAdministrationService.LoadAllOtherUsers
            Return Execute(Of LoadAllOtherUsers.Request, LoadAllOtherUsers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadAllUsers(request As LoadAllUsers.Request) As LoadAllUsers.Response Implements IAdministrationService.LoadAllUsers
            Return Execute(Of LoadAllUsers.Request, LoadAllUsers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The result is a full Response object rather than a Boolean, so callers read the answer
        ''' from the returned response.
        ''' </summary>
        Public Function UserCodeExists(request As UserCodeExists.Request) As UserCodeExists.Response Implements IAdministrationService.UserCodeExists
            Return Execute(Of UserCodeExists.Request, UserCodeExists.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadUserAddress(request As LoadUserAddress.Request) As LoadUserAddress.Response Implements IAdministrationService.LoadUserAddress
            Return Execute(Of LoadUserAddress.Request, LoadUserAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function LoadUserName(request As LoadUserName.Request) As LoadUserName.Response Implements IAdministrationService.LoadUserName
            Return Execute(Of LoadUserName.Request, LoadUserName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Because the class declares Implements IAdministrationService, every interface member
        ''' needs a matching method in some part of this partial class. A new operation added to the
        ''' interface must get one, in this same pass-through form, before the class compiles.
        ''' </summary>
        Public Function LoadUserCompanies(request As LoadUserCompanies.Request) As LoadUserCompanies.Response Implements IAdministrationService.LoadUserCompanies
            Return Execute(Of LoadUserCompanies.Request, LoadUserCompanies.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

    End Class
End Namespace
