' Every method here fills one IAdministrationService member by passing its typed request, plus its
' own runtime method name, to the inherited Execute helper and returning Execute's typed response
' unchanged. No method keeps state, checks the request or touches another method; the only things
' they share are the Execute call and the rule that the string sent is the calling method's name.
' Option Strict Off lets the whole file use late binding and implicit narrowing conversions.
Option Strict Off

Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
	Inherits ProxyBase
	Implements IAdministrationService

    ''' <summary>
    ''' The Request and Response types are the nested pair of the message class that has the same
    ''' name as the method. Execute's two type arguments must name that same pair, or the response
    ''' comes back under a different static type.
    ''' </summary>
    Public Function SaveAgencyCommission(ByVal request As SaveAgencyCommission.Request) As SaveAgencyCommission.Response Implements IAdministrationService.SaveAgencyCommission
        ' GetCurrentMethod is evaluated inside this method, so Name gives "SaveAgencyCommission".
        ' Renaming the method, even with the Implements clause kept, changes the string Execute
        ' receives.
        Return Execute(Of SaveAgencyCommission.Request, SaveAgencyCommission.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The name is taken from the method itself, so this delete call sends "DeleteAgencyCommission"
    ''' even when called through the interface.
    ''' </summary>
    Public Function DeleteAgencyCommission(ByVal request As DeleteAgencyCommission.Request) As DeleteAgencyCommission.Response Implements IAdministrationService.DeleteAgencyCommission
        Return Execute(Of DeleteAgencyCommission.Request, DeleteAgencyCommission.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The operation string is the method name exactly as spelled, abbreviation included:
    ''' "LoadAvailableAgyCommDetailType".
    ''' </summary>
    Public Function LoadAvailableAgyCommDetailType(ByVal request As LoadAvailableAgyCommDetailType.Request) As LoadAvailableAgyCommDetailType.Response Implements IAdministrationService.LoadAvailableAgyCommDetailType
        Return Execute(Of LoadAvailableAgyCommDetailType.Request, LoadAvailableAgyCommDetailType.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Detail saves and deletes use separate message classes from the commission-level methods
    ''' above. Each pair of type arguments names its own class.
    ''' </summary>
    Public Function SaveAgencyCommissionDetail(ByVal request As SaveAgencyCommissionDetail.Request) As SaveAgencyCommissionDetail.Response Implements IAdministrationService.SaveAgencyCommissionDetail
        Return Execute(Of SaveAgencyCommissionDetail.Request, SaveAgencyCommissionDetail.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function DeleteAgencyCommissionDetail(ByVal request As DeleteAgencyCommissionDetail.Request) As DeleteAgencyCommissionDetail.Response Implements IAdministrationService.DeleteAgencyCommissionDetail
        Return Execute(Of DeleteAgencyCommissionDetail.Request, DeleteAgencyCommissionDetail.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The request goes to Execute with no null check, so a Nothing request reaches Execute
    ''' unchanged along with "LoadAgencyPersonnel".
    ''' </summary>
    Public Function LoadAgencyPersonnel(ByVal request As LoadAgencyPersonnel.Request) As LoadAgencyPersonnel.Response Implements IAdministrationService.LoadAgencyPersonnel
        Return Execute(Of LoadAgencyPersonnel.Request, LoadAgencyPersonnel.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function SaveAgencyPersonnel(ByVal request As SaveAgencyPersonnel.Request) As SaveAgencyPersonnel.Response Implements IAdministrationService.SaveAgencyPersonnel
        Return Execute(Of SaveAgencyPersonnel.Request, SaveAgencyPersonnel.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Like every method here, the response comes straight from Execute, with no retry, caching or
    ''' change.
    ''' </summary>
    Public Function LoadRenewalRollOn(ByVal request As LoadRenewalRollOn.Request) As LoadRenewalRollOn.Response Implements IAdministrationService.LoadRenewalRollOn
        Return Execute(Of LoadRenewalRollOn.Request, LoadRenewalRollOn.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadAllEmail(ByVal request As LoadAllEmail.Request) As LoadAllEmail.Response Implements IAdministrationService.LoadAllEmail
        Return Execute(Of LoadAllEmail.Request, LoadAllEmail.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadAgencyEmailLink(ByVal request As LoadAgencyEmailLink.Request) As LoadAgencyEmailLink.Response Implements IAdministrationService.LoadAgencyEmailLink
        Return Execute(Of LoadAgencyEmailLink.Request, LoadAgencyEmailLink.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Both deletes below send their own names, "DeleteEmail" and "DeleteLob", so each takes its
    ''' own path through Execute even though the bodies differ only in type arguments.
    ''' </summary>
    Public Function DeleteEmail(ByVal request As DeleteEmail.Request) As DeleteEmail.Response Implements IAdministrationService.DeleteEmail
        Return Execute(Of DeleteEmail.Request, DeleteEmail.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function DeleteLob(ByVal request As DeleteLob.Request) As DeleteLob.Response Implements IAdministrationService.DeleteLob
        Return Execute(Of DeleteLob.Request, DeleteLob.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadIndividualAgyCommDetailType(ByVal request As LoadIndividualAgyCommDetailType.Request) As LoadIndividualAgyCommDetailType.Response Implements IAdministrationService.LoadIndividualAgyCommDetailType
        Return Execute(Of LoadIndividualAgyCommDetailType.Request, LoadIndividualAgyCommDetailType.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Name keeps the declaration's letter case, so Execute gets "GetMaxModelISOCount" and not a
    ''' folded form.
    ''' </summary>
    Public Function GetMaxModelISOCount(ByVal request As GetMaxModelISOCount.Request) As GetMaxModelISOCount.Response Implements IAdministrationService.GetMaxModelISOCount
        Return Execute(Of GetMaxModelISOCount.Request, GetMaxModelISOCount.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadCommissionTypes(ByVal request As LoadCommissionTypes.Request) As LoadCommissionTypes.Response Implements IAdministrationService.LoadCommissionTypes
        Return Execute(Of LoadCommissionTypes.Request, LoadCommissionTypes.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadEFTTransactionType(ByVal request As LoadEFTTransactionType.Request) As LoadEFTTransactionType.Response Implements IAdministrationService.LoadEFTTransactionType
        Return Execute(Of LoadEFTTransactionType.Request, LoadEFTTransactionType.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Adding a new operation means declaring a method named after the operation, with the matching
    ''' Request/Response pair and Implements clause, and copying this one-line body.
    ''' </summary>
    Public Function SaveOtherCarrier(ByVal request As SaveOtherCarrier.Request) As SaveOtherCarrier.Response Implements IAdministrationService.SaveOtherCarrier
        Return Execute(Of SaveOtherCarrier.Request, SaveOtherCarrier.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function DeletePayPlanInstallment(ByVal request As DeletePayPlanInstallment.Request) As DeletePayPlanInstallment.Response Implements IAdministrationService.DeletePayPlanInstallment
        Return Execute(Of DeletePayPlanInstallment.Request, DeletePayPlanInstallment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' VB identifiers ignore case, so DeletePayplan resolves to the same message class as
    ''' DeletePayPlan. The string sent still comes from this declaration: "DeletePayPlan".
    ''' </summary>
    Public Function DeletePayPlan(ByVal request As DeletePayplan.Request) As DeletePayplan.Response Implements IAdministrationService.DeletePayPlan
        Return Execute(Of DeletePayplan.Request, DeletePayplan.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The installment save and delete are separate operations from DeletePayPlan, each with its
    ''' own name string and message types.
    ''' </summary>
    Public Function SaveBillingPayPlanInstallment(ByVal request As SaveBillingPayPlanInstallment.Request) As SaveBillingPayPlanInstallment.Response Implements IAdministrationService.SaveBillingPayPlanInstallment
        Return Execute(Of SaveBillingPayPlanInstallment.Request, SaveBillingPayPlanInstallment.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadOtherInstallments(ByVal request As LoadOtherInstallments.Request) As LoadOtherInstallments.Response Implements IAdministrationService.LoadOtherInstallments
        Return Execute(Of LoadOtherInstallments.Request, LoadOtherInstallments.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This differs from LoadAvailableAgyCommDetailType and LoadIndividualAgyCommDetailType only in
    ''' the message class and the name string. Keep the three apart when editing, because swapping
    ''' type arguments would still compile if the shapes matched.
    ''' </summary>
    Public Function LoadAgyCommDetailType(ByVal request As LoadAgyCommDetailType.Request) As LoadAgyCommDetailType.Response Implements IAdministrationService.LoadAgyCommDetailType
        Return Execute(Of LoadAgyCommDetailType.Request, LoadAgyCommDetailType.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    Public Function LoadCommissionDetail(ByVal request As LoadCommissionDetail.Request) As LoadCommissionDetail.Response Implements IAdministrationService.LoadCommissionDetail
        Return Execute(Of LoadCommissionDetail.Request, LoadCommissionDetail.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The balance comes back in GetAgencyBalance.Response just as Execute returns it.
    ''' </summary>
    Public Function GetAgencyBalance(ByVal request As GetAgencyBalance.Request) As GetAgencyBalance.Response Implements IAdministrationService.GetAgencyBalance
        Return Execute(Of GetAgencyBalance.Request, GetAgencyBalance.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' LoadCommission and LoadCommissionDetail are separate calls. Execute tells them apart only by
    ''' the name string and type arguments each one passes.
    ''' </summary>
    Public Function LoadCommission(ByVal request As LoadCommission.Request) As LoadCommission.Response Implements IAdministrationService.LoadCommission
        Return Execute(Of LoadCommission.Request, LoadCommission.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
End Class
End Namespace
