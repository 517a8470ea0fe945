Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
Inherits ProxyBase

    Implements IAdministrationService

#Region "IAdministrationService Members"

#Region "User"

#Region "LoadAgencyUserName"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadAgencyUserName(ByVal request As Messages.AdministrationService.LoadAgencyUserName.Request) As Messages.AdministrationService.LoadAgencyUserName.Response Implements IAdministrationService.LoadAgencyUserName
        ' GetCurrentMethod().Name passes this method's own name, "LoadAgencyUserName", to Execute
        ' as the operation name. Renaming the method therefore changes the name sent, and that
        ' name must still match what Execute expects for this request type.
        Return Me.Execute(Of LoadAgencyUserName.Request, LoadAgencyUserName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "CopyUserAuthorities"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function CopyUserAuthorities(ByVal request As Messages.AdministrationService.CopyUserAuthorities.Request) As Messages.AdministrationService.CopyUserAuthorities.Response Implements IAdministrationService.CopyUserAuthorities
        ' As with every member built on this pattern, the operation name is "CopyUserAuthorities"
        ' only while the method keeps that name.
        Return Me.Execute(Of CopyUserAuthorities.Request, CopyUserAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadUsersByAuthority"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadUsersByAuthority(ByVal request As Messages.AdministrationService.LoadUsersByAuthority.Request) As Messages.AdministrationService.LoadUsersByAuthority.Response Implements IAdministrationService.LoadUsersByAuthority
        Return Me.Execute(Of LoadUsersByAuthority.Request, LoadUsersByAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadUsersByConfigurableAuthority"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadUsersByConfigurableAuthority(ByVal request As Messages.AdministrationService.LoadUsersByConfigurableAuthority.Request) As Messages.AdministrationService.LoadUsersByConfigurableAuthority.Response Implements IAdministrationService.LoadUsersByConfigurableAuthority
        ' "LoadUsersByConfigurableAuthority" is a separate operation name from
        ' "LoadUsersByAuthority". Merging or renaming either method changes which name Execute
        ' receives.
        Return Me.Execute(Of LoadUsersByConfigurableAuthority.Request, LoadUsersByConfigurableAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "UnlockUserAccount"
    ''' <summary>
    ''' Unlike the other members, this one calls MyBase.Execute directly. It passes an explicit
    ''' name, so it does not depend on reflection over the current method.
    ''' </summary>
    Public Function UnlockUserAccount(request As UnlockUserAccount.Request) As UnlockUserAccount.Response Implements IAdministrationService.UnlockUserAccount
        ' The operation name is the fixed string "UnlockUserAccount" rather than the method's own
        ' name. Renaming this method leaves the name passed to Execute unchanged, and renaming the
        ' string changes the name without a compile error.
        Return MyBase.Execute(Of UnlockUserAccount.Request, UnlockUserAccount.Response)(request, "UnlockUserAccount")
    End Function
#End Region

#Region "LoadUsersCompanyBranchDeptUserType"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadUsersCompanyBranchDeptUserType(ByVal request As Messages.AdministrationService.LoadUsersCompanyBranchDeptUserType.Request) As Messages.AdministrationService.LoadUsersCompanyBranchDeptUserType.Response Implements IAdministrationService.LoadUsersCompanyBranchDeptUserType
        Return Me.Execute(Of LoadUsersCompanyBranchDeptUserType.Request, LoadUsersCompanyBranchDeptUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveCBDUserType"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveCBDUserType(ByVal request As Messages.AdministrationService.SaveCBDUserType.Request) As Messages.AdministrationService.SaveCBDUserType.Response Implements IAdministrationService.SaveCBDUserType
        ' The name sent is "SaveCBDUserType", including its case. Any rename of the method is a
        ' rename of the operation passed to Execute.
        Return Me.Execute(Of SaveCBDUserType.Request, SaveCBDUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveUser"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveUser(ByVal request As Messages.AdministrationService.SaveUser.Request) As Messages.AdministrationService.SaveUser.Response Implements IAdministrationService.SaveUser
        Return Me.Execute(Of SaveUser.Request, SaveUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "DeleteCBDUserType"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function DeleteCBDUserType(ByVal request As Messages.AdministrationService.DeleteCBDUserType.Request) As Messages.AdministrationService.DeleteCBDUserType.Response Implements IAdministrationService.DeleteCBDUserType
        Return Me.Execute(Of DeleteCBDUserType.Request, DeleteCBDUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadUserSecurityQuestions"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadUserSecurityQuestions(ByVal request As Messages.AdministrationService.LoadUserSecurityQuestions.Request) As Messages.AdministrationService.LoadUserSecurityQuestions.Response Implements IAdministrationService.LoadUserSecurityQuestions
        Return Me.Execute(Of LoadUserSecurityQuestions.Request, LoadUserSecurityQuestions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveUserSecurityQuestion"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveUserSecurityQuestion(ByVal request As Messages.AdministrationService.SaveUserSecurityQuestion.Request) As Messages.AdministrationService.SaveUserSecurityQuestion.Response Implements IAdministrationService.SaveUserSecurityQuestion
        Return Me.Execute(Of SaveUserSecurityQuestion.Request, SaveUserSecurityQuestion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "DeleteUserSecurityQuestion"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function DeleteUserSecurityQuestion(ByVal request As Messages.AdministrationService.DeleteUserSecurityQuestion.Request) As Messages.AdministrationService.DeleteUserSecurityQuestion.Response Implements IAdministrationService.DeleteUserSecurityQuestion
        Return Me.Execute(Of DeleteUserSecurityQuestion.Request, DeleteUserSecurityQuestion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadUsersUserSecurityQuestionLink"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadUsersUserSecurityQuestionLink(ByVal request As Messages.AdministrationService.LoadUsersUserSecurityQuestionLink.Request) As Messages.AdministrationService.LoadUsersUserSecurityQuestionLink.Response Implements IAdministrationService.LoadUsersUserSecurityQuestionLink
        ' "LoadUsersUserSecurityQuestionLink" and "SaveUsersUserSecurityQuestionLink" differ only
        ' in their first word. Keep each method paired with its own Request and Response types.
        Return Me.Execute(Of LoadUsersUserSecurityQuestionLink.Request, LoadUsersUserSecurityQuestionLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveUsersUserSecurityQuestionLink"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveUsersUserSecurityQuestionLink(ByVal request As Messages.AdministrationService.SaveUsersUserSecurityQuestionLink.Request) As Messages.AdministrationService.SaveUsersUserSecurityQuestionLink.Response Implements IAdministrationService.SaveUsersUserSecurityQuestionLink
        Return Me.Execute(Of SaveUsersUserSecurityQuestionLink.Request, SaveUsersUserSecurityQuestionLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadAllUserTypes"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadAllUserTypes(ByVal request As Messages.AdministrationService.LoadAllUserTypes.Request) As Messages.AdministrationService.LoadAllUserTypes.Response Implements IAdministrationService.LoadAllUserTypes
        Return Me.Execute(Of LoadAllUserTypes.Request, LoadAllUserTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveUserType"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveUserType(ByVal request As Messages.AdministrationService.SaveUserType.Request) As Messages.AdministrationService.SaveUserType.Response Implements IAdministrationService.SaveUserType
        Return Me.Execute(Of SaveUserType.Request, SaveUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "DeleteUserType"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function DeleteUserType(ByVal request As Messages.AdministrationService.DeleteUserType.Request) As Messages.AdministrationService.DeleteUserType.Response Implements IAdministrationService.DeleteUserType
        Return Me.Execute(Of DeleteUserType.Request, DeleteUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#End Region

#Region "Workflow Queues"

#Region "LoadWorkflowQueues"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadWorkflowQueues(ByVal request As Messages.AdministrationService.LoadWorkflowQueues.Request) As Messages.AdministrationService.LoadWorkflowQueues.Response Implements IAdministrationService.LoadWorkflowQueues
        ' The name sent comes from the method and not from the enclosing region. Moving this
        ' member between regions has no effect on the call.
        Return Me.Execute(Of LoadWorkflowQueues.Request, LoadWorkflowQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveWorkflowQueue"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveWorkflowQueue(ByVal request As Messages.AdministrationService.SaveWorkflowQueue.Request) As Messages.AdministrationService.SaveWorkflowQueue.Response Implements IAdministrationService.SaveWorkflowQueue
        Return Me.Execute(Of SaveWorkflowQueue.Request, SaveWorkflowQueue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "DeleteWorkflowQueue"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function DeleteWorkflowQueue(ByVal request As Messages.AdministrationService.DeleteWorkflowQueue.Request) As Messages.AdministrationService.DeleteWorkflowQueue.Response Implements IAdministrationService.DeleteWorkflowQueue
        Return Me.Execute(Of DeleteWorkflowQueue.Request, DeleteWorkflowQueue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "IsQueueAssignedToUserOrAgency"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function IsQueueAssignedToUserOrAgency(ByVal request As Messages.AdministrationService.IsQueueAssignedToUserOrAgency.Request) As Messages.AdministrationService.IsQueueAssignedToUserOrAgency.Response Implements IAdministrationService.IsQueueAssignedToUserOrAgency
        ' The Response type here is IsQueueAssignedToUserOrAgency.Response. Whatever the answer,
        ' it is returned exactly as Execute returns it, with no checks in this proxy.
        Return Me.Execute(Of IsQueueAssignedToUserOrAgency.Request, IsQueueAssignedToUserOrAgency.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#End Region

#Region "Queues"

#Region "SaveQueue"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveQueue(ByVal request As Messages.AdministrationService.SaveQueue.Request) As Messages.AdministrationService.SaveQueue.Response Implements IAdministrationService.SaveQueue
        Return Me.Execute(Of SaveQueue.Request, SaveQueue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "SaveAgencyUserName"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function SaveAgencyUserName(ByVal request As Messages.AdministrationService.SaveAgencyUserName.Request) As Messages.AdministrationService.SaveAgencyUserName.Response Implements IAdministrationService.SaveAgencyUserName
        ' This member sits in the Queues region but still sends "SaveAgencyUserName", which pairs
        ' by name with LoadAgencyUserName in the User region.
        Return Me.Execute(Of SaveAgencyUserName.Request, SaveAgencyUserName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadQueues"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadQueues(ByVal request As Messages.AdministrationService.LoadQueues.Request) As Messages.AdministrationService.LoadQueues.Response Implements IAdministrationService.LoadQueues
        Return Me.Execute(Of LoadQueues.Request, LoadQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#Region "LoadBlackoutNonRenewPolicies"
    ''' <summary>
    ''' This is a synchronous method to perform an action on the server.
    ''' </summary>
    ''' <param name="request"></param>
    Public Function LoadBlackoutNonRenewPolicies(ByVal request As LoadBlackoutNonRenewPolicies.Request) As LoadBlackoutNonRenewPolicies.Response Implements IAdministrationService.LoadBlackoutNonRenewPolicies
        ' The signature names the message types without the Messages.AdministrationService prefix.
        ' Because of the Implements clause, the compiler still requires them to match the
        ' interface member exactly, so a wrong type is rejected at build time.
        Return Me.Execute(Of LoadBlackoutNonRenewPolicies.Request, LoadBlackoutNonRenewPolicies.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
#End Region

#End Region

#End Region

End Class
End Namespace
