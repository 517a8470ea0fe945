' Declares the WCF service contract for agency administration, in which each operation takes one
' Request message and returns the matching Response, both found under a container that bears the
' operation's name in the AgencyAdministrationService messages namespace. Every operation appears
' twice: once as a synchronous method and once as a Begin/End pair marked with the asynchronous
' pattern. WCF folds each pair into the same operation as the synchronous method by dropping the
' Begin prefix. Implementers and client proxies must supply all three methods for each operation,
' plus whatever IServiceBaseWithIDisposable requires.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AgencyAdministrationService

Namespace Global.Diamond.Common.Services.Interfaces
''' <summary>
''' DataContractFormat makes WCF serialize the Request and Response types with the
''' DataContractSerializer, not the XmlSerializer, so their wire shape follows data contract rules.
''' Neither Name nor Namespace is set on the ServiceContract, so the contract takes its name from
''' the interface and uses the default namespace.
''' </summary>
<ServiceContract(), DataContractFormat()> _
Public Interface IAgencyAdministrationService
    Inherits IServiceBaseWithIDisposable

    ''' <summary>
    ''' The operation name on the wire is the method name, and the default SOAP action is built from
    ''' it. Renaming this method therefore renames the operation and breaks clients built against
    ''' the old name, unless Name is set on the attribute.
    ''' </summary>
    <OperationContract()>
    Function GetAgencyCodeByAgencyID(request As GetAgencyCodeByAgencyID.Request) As GetAgencyCodeByAgencyID.Response

    ''' <summary>
    ''' AsyncPattern:=True tells WCF that this Begin method and EndGetAgencyCodeByAgencyID form one
    ''' asynchronous operation. Its name is the method name minus Begin, so it is the same
    ''' GetAgencyCodeByAgencyID operation as above and must use the same request and response types.
    ''' The last two parameters must stay AsyncCallback then Object, and the name is bracketed only
    ''' because Object is a keyword.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginGetAgencyCodeByAgencyID(request As GetAgencyCodeByAgencyID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    ''' <summary>
    ''' The End method carries no attribute. WCF finds it by End plus the operation name and
    ''' requires a single IAsyncResult parameter, so it must return the same Response type as the
    ''' synchronous method. A client passes in the IAsyncResult that the Begin call returned.
    ''' </summary>
    Function EndGetAgencyCodeByAgencyID(e As IAsyncResult) As GetAgencyCodeByAgencyID.Response

    <OperationContract()>
    Function GetAgencyIDByPolicyIDAndImageNum(request As GetAgencyIDByPolicyIDAndImageNum.Request) As GetAgencyIDByPolicyIDAndImageNum.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetAgencyIDByPolicyIDAndImageNum(request As GetAgencyIDByPolicyIDAndImageNum.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetAgencyIDByPolicyIDAndImageNum(e As IAsyncResult) As GetAgencyIDByPolicyIDAndImageNum.Response

    <OperationContract()>
    Function GetAgencyForDownload(request As GetAgencyForDownload.Request) As GetAgencyForDownload.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetAgencyForDownload(request As GetAgencyForDownload.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetAgencyForDownload(e As IAsyncResult) As GetAgencyForDownload.Response

    ''' <summary>
    ''' This operation has no message types of its own and reuses the GetAgencyForDownload Request
    ''' and Response. A change to those types therefore alters both this operation and
    ''' GetAgencyForDownload, although they remain separate operations because their method names
    ''' differ.
    ''' </summary>
    <OperationContract()>
    Function GetAgencyForeDocDownload(request As GetAgencyForDownload.Request) As GetAgencyForDownload.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetAgencyForeDocDownload(request As GetAgencyForDownload.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetAgencyForeDocDownload(e As IAsyncResult) As GetAgencyForDownload.Response

    <OperationContract()>
    Function DownloadOnDemand(request As DownloadOnDemand.Request) As DownloadOnDemand.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDownloadOnDemand(request As DownloadOnDemand.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDownloadOnDemand(e As IAsyncResult) As DownloadOnDemand.Response

    <OperationContract()>
    Function eDocDownloadOnDemand(request As eDocDownloadOnDemand.Request) As eDocDownloadOnDemand.Response

    ''' <summary>
    ''' The lowercase e is part of the operation name. Begin plus eDocDownloadOnDemand gives
    ''' BegineDocDownloadOnDemand, and End plus the same name gives EndeDocDownloadOnDemand, so
    ''' correcting the casing of either one would break the pairing.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BegineDocDownloadOnDemand(request As eDocDownloadOnDemand.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndeDocDownloadOnDemand(e As IAsyncResult) As eDocDownloadOnDemand.Response

    <OperationContract()>
    Function GetPolicyFromAgency(request As GetPolicyFromAgency.Request) As GetPolicyFromAgency.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetPolicyFromAgency(request As GetPolicyFromAgency.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetPolicyFromAgency(e As IAsyncResult) As GetPolicyFromAgency.Response

    <OperationContract()>
    Function eDocGetPolicyFromAgency(request As eDocGetPolicyFromAgency.Request) As eDocGetPolicyFromAgency.Response

    <OperationContract(AsyncPattern:=True)>
    Function BegineDocGetPolicyFromAgency(request As eDocGetPolicyFromAgency.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndeDocGetPolicyFromAgency(e As IAsyncResult) As eDocGetPolicyFromAgency.Response

    ''' <summary>
    ''' This synchronous method name itself starts with Begin, but it has no AsyncPattern, so WCF
    ''' treats it as an ordinary operation named BeginDownloadAgencyListProcess.
    ''' </summary>
    <OperationContract()>
    Function BeginDownloadAgencyListProcess(request As BeginDownloadAgencyListProcess.Request) As BeginDownloadAgencyListProcess.Response

    ''' <summary>
    ''' Worked example of the name rule: stripping one Begin from
    ''' BeginBeginDownloadAgencyListProcess gives BeginDownloadAgencyListProcess, the synchronous
    ''' operation above, so the doubled prefix is required. Renaming this method or its End partner
    ''' without the other leaves WCF unable to match the pair.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginBeginDownloadAgencyListProcess(request As BeginDownloadAgencyListProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    ''' <summary>
    ''' End plus the operation name BeginDownloadAgencyListProcess gives
    ''' EndBeginDownloadAgencyListProcess, which is why the inner Begin stays in this name.
    ''' </summary>
    Function EndBeginDownloadAgencyListProcess(e As IAsyncResult) As BeginDownloadAgencyListProcess.Response

    <OperationContract()>
    Function eDocDownloadAgencyListProcess(request As eDocDownloadAgencyListProcess.Request) As eDocDownloadAgencyListProcess.Response

    <OperationContract(AsyncPattern:=True)>
    Function BegineDocDownloadAgencyListProcess(request As eDocDownloadAgencyListProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndeDocDownloadAgencyListProcess(e As IAsyncResult) As eDocDownloadAgencyListProcess.Response

    ''' <summary>
    ''' The same doubled-prefix naming applies to this claims operation and to the policy list
    ''' operation below.
    ''' </summary>
    <OperationContract()>
    Function BeginDownloadClaimsProcess(request As BeginDownloadClaimsProcess.Request) As BeginDownloadClaimsProcess.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginBeginDownloadClaimsProcess(request As BeginDownloadClaimsProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndBeginDownloadClaimsProcess(e As IAsyncResult) As BeginDownloadClaimsProcess.Response

    <OperationContract()>
    Function BeginDownloadPolicyListProcess(request As BeginDownloadPolicyListProcess.Request) As BeginDownloadPolicyListProcess.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginBeginDownloadPolicyListProcess(request As BeginDownloadPolicyListProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndBeginDownloadPolicyListProcess(e As IAsyncResult) As BeginDownloadPolicyListProcess.Response

    ''' <summary>
    ''' Here the method name and the message types differ. The operation is
    ''' BegineDocDownloadPolicyListProcess, while its messages come from
    ''' eDocDownloadPolicyListProcess, so a search by the message name will not turn up this method.
    ''' </summary>
    <OperationContract()>
    Function BegineDocDownloadPolicyListProcess(request As eDocDownloadPolicyListProcess.Request) As eDocDownloadPolicyListProcess.Response

    ''' <summary>
    ''' Stripping Begin gives BegineDocDownloadPolicyListProcess, which matches the synchronous
    ''' method above, and the End method below repeats that full name after End.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginBegineDocDownloadPolicyListProcess(request As eDocDownloadPolicyListProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndBegineDocDownloadPolicyListProcess(e As IAsyncResult) As eDocDownloadPolicyListProcess.Response

    <OperationContract()>
    Function GetClaimsFromAgency(request As GetClaimsFromAgency.Request) As GetClaimsFromAgency.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetClaimsFromAgency(request As GetClaimsFromAgency.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetClaimsFromAgency(e As IAsyncResult) As GetClaimsFromAgency.Response

    ''' <summary>
    ''' From here on, every operation follows the plain pattern: a synchronous method, then Begin
    ''' and End methods with the same Request and Response. Adding an operation means adding all
    ''' three with matching names and types; otherwise the contract fails validation when a host or
    ''' channel factory builds its description.
    ''' </summary>
    <OperationContract()>
    Function LoadCompanyStateLobIDsByVersion(request As LoadCompanyStateLobIDsByVersion.Request) As LoadCompanyStateLobIDsByVersion.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadCompanyStateLobIDsByVersion(request As LoadCompanyStateLobIDsByVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadCompanyStateLobIDsByVersion(e As IAsyncResult) As LoadCompanyStateLobIDsByVersion.Response

    <OperationContract()>
    Function LoadAgencyDefaultData(request As LoadAgencyDefaultData.Request) As LoadAgencyDefaultData.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadAgencyDefaultData(request As LoadAgencyDefaultData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadAgencyDefaultData(e As IAsyncResult) As LoadAgencyDefaultData.Response

    ''' <summary>
    ''' Each parameter list holds a single Request object. To extend an operation's inputs, add
    ''' members to its Request type rather than change this signature. Under data contract
    ''' serialization, a member one side lacks is ignored on read unless it is marked required.
    ''' </summary>
    <OperationContract()>
    Function GetCoverages(request As GetCoverages.Request) As GetCoverages.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetCoverages(request As GetCoverages.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetCoverages(e As IAsyncResult) As GetCoverages.Response

    <OperationContract()>
    Function GetCoverageCodeLimits(request As GetCoverageCodeLimits.Request) As GetCoverageCodeLimits.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetCoverageCodeLimits(request As GetCoverageCodeLimits.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetCoverageCodeLimits(e As IAsyncResult) As GetCoverageCodeLimits.Response

    <OperationContract()>
    Function GetOtherDefaultsOptions(request As GetOtherDefaultsOptions.Request) As GetOtherDefaultsOptions.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetOtherDefaultsOptions(request As GetOtherDefaultsOptions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetOtherDefaultsOptions(e As IAsyncResult) As GetOtherDefaultsOptions.Response

    <OperationContract()>
    Function LoadAllCoveragePlansForAnAgency(request As LoadAllCoveragePlansForAnAgency.Request) As LoadAllCoveragePlansForAnAgency.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadAllCoveragePlansForAnAgency(request As LoadAllCoveragePlansForAnAgency.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadAllCoveragePlansForAnAgency(e As IAsyncResult) As LoadAllCoveragePlansForAnAgency.Response

    <OperationContract()>
    Function LoadCoveragePlanDetails(request As LoadCoveragePlanDetails.Request) As LoadCoveragePlanDetails.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadCoveragePlanDetails(request As LoadCoveragePlanDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadCoveragePlanDetails(e As IAsyncResult) As LoadCoveragePlanDetails.Response

    <OperationContract()>
    Function LoadCSL(request As LoadCSL.Request) As LoadCSL.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadCSL(request As LoadCSL.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadCSL(e As IAsyncResult) As LoadCSL.Response

    <OperationContract()>
    Function LoadLatestVersionByCSL(request As LoadLatestVersionByCSL.Request) As LoadLatestVersionByCSL.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadLatestVersionByCSL(request As LoadLatestVersionByCSL.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadLatestVersionByCSL(e As IAsyncResult) As LoadLatestVersionByCSL.Response

    <OperationContract()>
    Function GetOtherDefaults(request As GetOtherDefaults.Request) As GetOtherDefaults.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetOtherDefaults(request As GetOtherDefaults.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetOtherDefaults(e As IAsyncResult) As GetOtherDefaults.Response

    <OperationContract()>
    Function LoadSpecificPlan(request As LoadSpecificPlan.Request) As LoadSpecificPlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadSpecificPlan(request As LoadSpecificPlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadSpecificPlan(e As IAsyncResult) As LoadSpecificPlan.Response

    <OperationContract()>
    Function LoadVersionsByCSL(request As LoadVersionsByCSL.Request) As LoadVersionsByCSL.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadVersionsByCSL(request As LoadVersionsByCSL.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadVersionsByCSL(e As IAsyncResult) As LoadVersionsByCSL.Response

    ''' <summary>
    ''' No operation in this contract declares a FaultContract, so clients cannot catch a typed
    ''' fault detail from checks such as this one or from any other call.
    ''' </summary>
    <OperationContract()>
    Function CheckPlanExistedByAgencyIDPlanName(request As CheckPlanExistedByAgencyIDPlanName.Request) As CheckPlanExistedByAgencyIDPlanName.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginCheckPlanExistedByAgencyIDPlanName(request As CheckPlanExistedByAgencyIDPlanName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCheckPlanExistedByAgencyIDPlanName(e As IAsyncResult) As CheckPlanExistedByAgencyIDPlanName.Response

    <OperationContract()>
    Function LoadCopyPlanAgencyInfo(request As LoadCopyPlanAgencyInfo.Request) As LoadCopyPlanAgencyInfo.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadCopyPlanAgencyInfo(request As LoadCopyPlanAgencyInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadCopyPlanAgencyInfo(e As IAsyncResult) As LoadCopyPlanAgencyInfo.Response

    <OperationContract()>
    Function GetLobConnectionTypeIdForVersionId(request As GetLobConnectionTypeIdForVersionId.Request) As GetLobConnectionTypeIdForVersionId.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetLobConnectionTypeIdForVersionId(request As GetLobConnectionTypeIdForVersionId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetLobConnectionTypeIdForVersionId(e As IAsyncResult) As GetLobConnectionTypeIdForVersionId.Response

    <OperationContract()>
    Function LoadAgencyStaticData(request As LoadAgencyStaticData.Request) As LoadAgencyStaticData.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadAgencyStaticData(request As LoadAgencyStaticData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadAgencyStaticData(e As IAsyncResult) As LoadAgencyStaticData.Response

    ''' <summary>
    ''' Delete and save operations are declared like the reads. Nothing marks them as one-way, so
    ''' each call still returns its Response, and a caller learns the outcome only from that
    ''' Response or from the End call.
    ''' </summary>
    <OperationContract()>
    Function DeleteCoveragePlan(request As DeleteCoveragePlan.Request) As DeleteCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteCoveragePlan(request As DeleteCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteCoveragePlan(e As IAsyncResult) As DeleteCoveragePlan.Response

    <OperationContract()>
    Function DeleteCoveragePlanDetails(request As DeleteCoveragePlanDetails.Request) As DeleteCoveragePlanDetails.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteCoveragePlanDetails(request As DeleteCoveragePlanDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteCoveragePlanDetails(e As IAsyncResult) As DeleteCoveragePlanDetails.Response

    <OperationContract()>
    Function SaveCoveragePlanDetails(request As SaveCoveragePlanDetails.Request) As SaveCoveragePlanDetails.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveCoveragePlanDetails(request As SaveCoveragePlanDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveCoveragePlanDetails(e As IAsyncResult) As SaveCoveragePlanDetails.Response

    <OperationContract()>
    Function SaveCoveragePlan(request As SaveCoveragePlan.Request) As SaveCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveCoveragePlan(request As SaveCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveCoveragePlan(e As IAsyncResult) As SaveCoveragePlan.Response

    <OperationContract()>
    Function SaveAgencyData(request As SaveAgencyData.Request) As SaveAgencyData.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveAgencyData(request As SaveAgencyData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveAgencyData(e As IAsyncResult) As SaveAgencyData.Response

    <OperationContract()>
    Function SaveSpecificCoveragePlan(request As SaveSpecificCoveragePlan.Request) As SaveSpecificCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveSpecificCoveragePlan(request As SaveSpecificCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveSpecificCoveragePlan(e As IAsyncResult) As SaveSpecificCoveragePlan.Response

    ''' <summary>
    ''' This operation and LoadAllCoveragePlansForAnAgency have separate message types, so changing
    ''' the Request of one has no effect on the other.
    ''' </summary>
    <OperationContract()>
    Function LoadAllCoveragePlansForAnAgencyAndVersion(request As LoadAllCoveragePlansForAnAgencyAndVersion.Request) As LoadAllCoveragePlansForAnAgencyAndVersion.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadAllCoveragePlansForAnAgencyAndVersion(request As LoadAllCoveragePlansForAnAgencyAndVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadAllCoveragePlansForAnAgencyAndVersion(e As IAsyncResult) As LoadAllCoveragePlansForAnAgencyAndVersion.Response

    <OperationContract()>
    Function LoadDefaultWatercraftCoveragePlan(request As LoadDefaultWatercraftCoveragePlan.Request) As LoadDefaultWatercraftCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDefaultWatercraftCoveragePlan(request As LoadDefaultWatercraftCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadDefaultWatercraftCoveragePlan(e As IAsyncResult) As LoadDefaultWatercraftCoveragePlan.Response

    <OperationContract()>
    Function LoadDefaultAutomobileCoveragePlan(request As LoadDefaultAutomobileCoveragePlan.Request) As LoadDefaultAutomobileCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDefaultAutomobileCoveragePlan(request As LoadDefaultAutomobileCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadDefaultAutomobileCoveragePlan(e As IAsyncResult) As LoadDefaultAutomobileCoveragePlan.Response

    <OperationContract()>
    Function LoadDefaultHomeownerCoveragePlan(request As LoadDefaultHomeownerCoveragePlan.Request) As LoadDefaultHomeownerCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDefaultHomeownerCoveragePlan(request As LoadDefaultHomeownerCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadDefaultHomeownerCoveragePlan(e As IAsyncResult) As LoadDefaultHomeownerCoveragePlan.Response

    <OperationContract()>
    Function LoadDefaultDwellingCoveragePlan(request As LoadDefaultDwellingCoveragePlan.Request) As LoadDefaultDwellingCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDefaultDwellingCoveragePlan(request As LoadDefaultDwellingCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadDefaultDwellingCoveragePlan(e As IAsyncResult) As LoadDefaultDwellingCoveragePlan.Response

    ''' <summary>
    ''' In the Begin/End form, an error raised during the call reaches the caller when End is
    ''' called, not when Begin returns. Error handling for the asynchronous form therefore belongs
    ''' around the End call.
    ''' </summary>
    <OperationContract()>
    Function GetAgencyWorkflowInfoByCode(request As GetAgencyWorkflowInfoByCode.Request) As GetAgencyWorkflowInfoByCode.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetAgencyWorkflowInfoByCode(request As GetAgencyWorkflowInfoByCode.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetAgencyWorkflowInfoByCode(e As IAsyncResult) As GetAgencyWorkflowInfoByCode.Response

    <OperationContract()>
    Function LoadDefaultUmbrellaCoveragePlan(request As LoadDefaultUmbrellaCoveragePlan.Request) As LoadDefaultUmbrellaCoveragePlan.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDefaultUmbrellaCoveragePlan(request As LoadDefaultUmbrellaCoveragePlan.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    ''' <summary>
    ''' None of the End methods carry attributes, so a missing or misnamed End method causes no
    ''' compile error in this interface. The mismatch shows up only when WCF loads the contract
    ''' description.
    ''' </summary>
    Function EndLoadDefaultUmbrellaCoveragePlan(e As IAsyncResult) As LoadDefaultUmbrellaCoveragePlan.Response
End Interface
End Namespace
