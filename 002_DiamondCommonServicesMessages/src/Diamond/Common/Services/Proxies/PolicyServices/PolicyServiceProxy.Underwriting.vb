' Forwards one group of policy service operations to the inherited Execute helper: underwriting,
' experience modification, problem policy accounts, inspections, audits, rating, pending or quote
' images, package parts, and agency and policy holder updates. Each method takes its typed request
' and hands it to Execute together with its own method name, read at run time by reflection. It
' returns whatever Execute gives back, without changing it. This part of the partial class holds
' no fields, and nothing in it requires the operations to be called in any order.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PolicyService
Imports Diamond.Common.Services.Messages.PolicyService.GetAddress
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices

  Partial Public Class PolicyServiceProxy
    Inherits ProxyBase
    Implements IPolicyService

    ''' <summary>
    ''' The name handed to Execute comes from the running method, not from a string literal, so here
    ''' it is "ProcessAACS". The two type arguments name the request and response pair for this one
    ''' operation, and Execute's result becomes this method's return value.
    ''' </summary>
    Public Function ProcessAACS(ByVal request As Messages.PolicyService.ProcessAACS.Request) As Messages.PolicyService.ProcessAACS.Response Implements IPolicyService.ProcessAACS
      Return Execute(Of Messages.PolicyService.ProcessAACS.Request, Messages.PolicyService.ProcessAACS.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The request is passed through as given. This method does not check it for Nothing or change
    ''' it, so any handling of a missing or invalid request happens in Execute or beyond it.
    ''' </summary>
    Public Function LoadRenewalUnderwriting(ByVal request As Messages.PolicyService.LoadRenewalUnderwriting.Request) As Messages.PolicyService.LoadRenewalUnderwriting.Response Implements IPolicyService.LoadRenewalUnderwriting
      Return Execute(Of Messages.PolicyService.LoadRenewalUnderwriting.Request, Messages.PolicyService.LoadRenewalUnderwriting.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The name passed here is "LoadSummaryOfChanges". Copying a method from this file without
    ''' renaming it would hand Execute the name of the new method, which is why no name is
    ''' hard-coded.
    ''' </summary>
    Public Function LoadSummaryOfChanges(ByVal request As Messages.PolicyService.LoadSummaryOfChanges.Request) As Messages.PolicyService.LoadSummaryOfChanges.Response Implements IPolicyService.LoadSummaryOfChanges
      Return Execute(Of Messages.PolicyService.LoadSummaryOfChanges.Request, Messages.PolicyService.LoadSummaryOfChanges.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' This Function has no access modifier, and a Visual Basic class member declared this way is
    ''' Public. So it is as reachable as the members above that state Public, and so are the later
    ''' members without one.
    ''' </summary>
    Function PolicyImageCompare(ByVal request As Messages.PolicyService.PolicyImageCompare.Request) As Messages.PolicyService.PolicyImageCompare.Response Implements IPolicyService.PolicyImageCompare
      Return Execute(Of Messages.PolicyService.PolicyImageCompare.Request, Messages.PolicyService.PolicyImageCompare.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The short names ValidateApplication.Request and ValidateApplication.Response resolve through
    ''' the Imports of Messages.PolicyService. They name the same kind of types as the fully
    ''' qualified form used in the first four methods.
    ''' </summary>
    Function ValidateApplication(request As ValidateApplication.Request) As ValidateApplication.Response Implements IPolicyService.ValidateApplication
      Return Execute(Of ValidateApplication.Request, ValidateApplication.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

#Region " Experience Modification "

    ''' <summary>
    ''' Loading and saving experience modification are two separate calls. This proxy keeps nothing
    ''' from a load for a later save, so the caller must carry any loaded data into the save request
    ''' itself.
    ''' </summary>
    Function LoadExperienceModification(request As LoadExperienceModification.Request) As LoadExperienceModification.Response Implements IPolicyService.LoadExperienceModification
      Return Execute(Of LoadExperienceModification.Request, LoadExperienceModification.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function SaveExperienceModification(request As SaveExperienceModification.Request) As SaveExperienceModification.Response Implements IPolicyService.SaveExperienceModification
      Return Execute(Of SaveExperienceModification.Request, SaveExperienceModification.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

#End Region

#Region " Problem Policy Accounts "

    ''' <summary>
    ''' As with the experience modification pair, load and save here share no state in this class
    ''' and can be called independently.
    ''' </summary>
    Function LoadProblemPolicyAccounts(request As LoadProblemPolicyAccounts.Request) As LoadProblemPolicyAccounts.Response Implements IPolicyService.LoadProblemPolicyAccounts
      Return Execute(Of LoadProblemPolicyAccounts.Request, LoadProblemPolicyAccounts.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function SaveProblemPolicyAccounts(request As SaveProblemPolicyAccounts.Request) As SaveProblemPolicyAccounts.Response Implements IPolicyService.SaveProblemPolicyAccounts
      Return Execute(Of SaveProblemPolicyAccounts.Request, SaveProblemPolicyAccounts.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

#End Region

    ''' <summary>
    ''' The string passed is "LoadInspection". If the method were renamed, its Implements clause
    ''' would still bind it to IPolicyService.LoadInspection, but Execute would receive the new
    ''' name.
    ''' </summary>
    Function LoadInspection(request As LoadInspection.Request) As LoadInspection.Response Implements IPolicyService.LoadInspection
      Return Execute(Of LoadInspection.Request, LoadInspection.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function LoadMIBInspections(request As LoadMIBInspections.Request) As LoadMIBInspections.Response Implements IPolicyService.LoadMIBInspections
      Return Execute(Of LoadMIBInspections.Request, LoadMIBInspections.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function LogClientRulesActivity(request As LogClientRulesActivity.Request) As LogClientRulesActivity.Response Implements IPolicyService.LogClientRulesActivity
      Return Execute(Of LogClientRulesActivity.Request, LogClientRulesActivity.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function SaveInspection(request As SaveInspection.Request) As SaveInspection.Response Implements IPolicyService.SaveInspection
      Return Execute(Of SaveInspection.Request, SaveInspection.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' LoadPolicyAuditList and LoadPolicyAudits are distinct operations. Each sends its own method
    ''' name and its own request and response types, so one cannot stand in for the other.
    ''' </summary>
    Function LoadPolicyAuditList(request As LoadPolicyAuditList.Request) As LoadPolicyAuditList.Response Implements IPolicyService.LoadPolicyAuditList
      Return Execute(Of LoadPolicyAuditList.Request, LoadPolicyAuditList.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function LoadPolicyAudits(request As LoadPolicyAudits.Request) As LoadPolicyAudits.Response Implements IPolicyService.LoadPolicyAudits
      Return Execute(Of LoadPolicyAudits.Request, LoadPolicyAudits.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function SavePolicyAudits(request As SavePolicyAudits.Request) As SavePolicyAudits.Response Implements IPolicyService.SavePolicyAudits
      Return Execute(Of SavePolicyAudits.Request, SavePolicyAudits.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The pattern is the same as the others: the SubmitRate request goes to Execute, and the call
    ''' is identified by the name "SubmitRate".
    ''' </summary>
    Function SubmitRate(request As SubmitRate.Request) As SubmitRate.Response Implements IPolicyService.SubmitRate
      Return Execute(Of SubmitRate.Request, SubmitRate.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The whole long method name is what Execute receives. Shortening it here, while leaving the
    ''' Implements clause unchanged, would still compile but would change that string.
    ''' </summary>
    Function GetPendingOrQuoteImageByPolicyIdAndOrImageNum(request As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request) As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response Implements IPolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum
      Return Execute(Of GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request, GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function HasPendingOrQuoteImageByPolicyId(request As HasPendingOrQuoteImageByPolicyId.Request) As HasPendingOrQuoteImageByPolicyId.Response Implements IPolicyService.HasPendingOrQuoteImageByPolicyId
      Return Execute(Of HasPendingOrQuoteImageByPolicyId.Request, HasPendingOrQuoteImageByPolicyId.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' MethodBase.GetCurrentMethod() is the same shared method that the other members reach as
    ''' MethodInfo.GetCurrentMethod, since MethodInfo inherits it. The value passed is therefore
    ''' still "LoadPackagePartList".
    ''' </summary>
    Public Function LoadPackagePartList(request As LoadPackagePartList.Request) As LoadPackagePartList.Response Implements IPolicyService.LoadPackagePartList
      Return Execute(Of LoadPackagePartList.Request, LoadPackagePartList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Function GetVersionIdForPackagePart(request As GetVersionIdForPackagePart.Request) As GetVersionIdForPackagePart.Response Implements IPolicyService.GetVersionIdForPackagePart
      Return Execute(Of GetVersionIdForPackagePart.Request, GetVersionIdForPackagePart.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' This method also uses the MethodBase spelling. The result is the same as the MethodInfo
    ''' form, so the two spellings can be mixed without any effect on Execute.
    ''' </summary>
    Function CreateNewPackageParts(request As CreateNewPackageParts.Request) As CreateNewPackageParts.Response Implements IPolicyService.CreateNewPackageParts
      Return Execute(Of CreateNewPackageParts.Request, CreateNewPackageParts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Public Function GetValidPackagePartTypes(request As GetValidPackagePartTypes.Request) As GetValidPackagePartTypes.Response Implements IPolicyService.GetValidPackagePartTypes
      Return Execute(Of GetValidPackagePartTypes.Request, GetValidPackagePartTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Function UpdateAgencyOnPolicy(request As UpdateAgencyOnPolicy.Request) As UpdateAgencyOnPolicy.Response Implements IPolicyService.UpdateAgencyOnPolicy
      ' The empty parentheses after GetCurrentMethod make no difference. Visual Basic allows a
      ' call with no parameters to omit them, as the earlier methods do.
      Return Execute(Of UpdateAgencyOnPolicy.Request, UpdateAgencyOnPolicy.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
    End Function

    Function UpdatePolicyHolderNameAndAddress(request As UpdatePolicyHolderNameAndAddress.Request) As UpdatePolicyHolderNameAndAddress.Response Implements IPolicyService.UpdatePolicyHolderNameAndAddress
      ' Like every method in this file, it has no logic of its own. The name
      ' "UpdatePolicyHolderNameAndAddress" and the request are all that reach Execute.
      Return Execute(Of UpdatePolicyHolderNameAndAddress.Request, UpdatePolicyHolderNameAndAddress.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod().Name)
    End Function

  End Class

End Namespace
