' Defines the WCF contract for EFT work, with per-operation Request/Response messages from the
' imported EFTService namespace, serialized by DataContractSerializer. It covers saving EFT info
' for a policy and for a policy holder, and managing EFT groups and their setup data. It also
' covers creating EFT files, processing return files or returns, checking routing numbers against
' a list, and maintaining customer payment profiles and tokens. Most operations have both a
' synchronous call and a Begin/End pair that WCF maps to the same operation. The two
' payment-profile transfer operations are declared only synchronously.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.EFTService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IEFTService
        Inherits IServiceBaseWithIDisposable

#Region " Save Policy EFT Info "

        ''' <summary>
        ''' Policy-level and policy-holder-level EFT info are saved by separate operations with
        ''' separate message types, so saving both takes two calls.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyEftInfo(ByVal request As SavePolicyEftInfo.Request) As SavePolicyEftInfo.Response

        ''' <summary>
        ''' The third argument reaches the callback unchanged through IAsyncResult.AsyncState.
        ''' EndSavePolicyEftInfo must receive that same IAsyncResult to finish the call and produce
        ''' the response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyEftInfo(ByVal request As SavePolicyEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSavePolicyEftInfo(ByVal e As IAsyncResult) As SavePolicyEftInfo.Response

#End Region

#Region " Save Policy Holder EFT Info "

        <OperationContract()>
        Function SavePolicyHolderEftInfo(ByVal request As SavePolicyHolderEftInfo.Request) As SavePolicyHolderEftInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyHolderEftInfo(ByVal request As SavePolicyHolderEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSavePolicyHolderEftInfo(ByVal e As IAsyncResult) As SavePolicyHolderEftInfo.Response

#End Region

#Region " Process EFT Return File "

        ''' <summary>
        ''' ProcessEFTReturnFile and ProcessEFTReturn are separate operations with separate message
        ''' types despite their similar names, so the Request type the caller builds decides which
        ''' one runs.
        ''' </summary>
        <OperationContract()>
        Function ProcessEFTReturnFile(ByVal request As ProcessEFTReturnFile.Request) As ProcessEFTReturnFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessEFTReturnFile(ByVal request As ProcessEFTReturnFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessEFTReturnFile(ByVal e As IAsyncResult) As ProcessEFTReturnFile.Response

#End Region

#Region " Create EFT File "

        <OperationContract()>
        Function CreateEFTFile(ByVal request As CreateEFTFile.Request) As CreateEFTFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateEFTFile(ByVal request As CreateEFTFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateEFTFile(ByVal e As IAsyncResult) As CreateEFTFile.Response

#End Region

#Region " BeginEFTFileProcessing "

        ''' <summary>
        ''' This synchronous method's own name starts with Begin, but it has no AsyncPattern, so WCF
        ''' exposes it as an ordinary operation named BeginEFTFileProcessing.
        ''' </summary>
        <OperationContract()>
        Function BeginEFTFileProcessing(ByVal request As BeginEFTFileProcessing.Request) As BeginEFTFileProcessing.Response

        ''' <summary>
        ''' WCF strips one leading Begin to find the operation name, so this async method must be
        ''' called BeginBeginEFTFileProcessing to pair with BeginEFTFileProcessing, and its End
        ''' method must be EndBeginEFTFileProcessing.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBeginEFTFileProcessing(ByVal request As BeginEFTFileProcessing.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndBeginEFTFileProcessing(ByVal e As IAsyncResult) As BeginEFTFileProcessing.Response

#End Region

#Region " Load All EFT Groups "

        ''' <summary>
        ''' Group handling is spread over four operations in separate regions: load all, delete,
        ''' load one and save. A change to group message shapes therefore has to be made in each of
        ''' their Request/Response types separately.
        ''' </summary>
        <OperationContract()>
        Function LoadAllEFTGroups(ByVal request As LoadAllEFTGroups.Request) As LoadAllEFTGroups.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllEFTGroups(ByVal request As LoadAllEFTGroups.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAllEFTGroups(ByVal e As IAsyncResult) As LoadAllEFTGroups.Response

#End Region

#Region " Delete EFT Group "

        <OperationContract()>
        Function DeleteEFTGroup(ByVal request As DeleteEFTGroup.Request) As DeleteEFTGroup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteEFTGroup(ByVal request As DeleteEFTGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteEFTGroup(ByVal e As IAsyncResult) As DeleteEFTGroup.Response

#End Region

#Region " Load EFT Group "

        <OperationContract()>
        Function LoadEFTGroup(ByVal request As LoadEFTGroup.Request) As LoadEFTGroup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEFTGroup(ByVal request As LoadEFTGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadEFTGroup(ByVal e As IAsyncResult) As LoadEFTGroup.Response

#End Region

#Region " Load Setup Info "

        <OperationContract()>
        Function LoadSetupInfo(ByVal request As LoadSetupInfo.Request) As LoadSetupInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSetupInfo(ByVal request As LoadSetupInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSetupInfo(ByVal e As IAsyncResult) As LoadSetupInfo.Response

#End Region

#Region " Save EFT Group "

        ''' <summary>
        ''' WCF takes the operation name from the method, not the region label. So SaveEFTGroupInfo
        ''' is the name that clients and this Begin/End pair must match.
        ''' </summary>
        <OperationContract()>
        Function SaveEFTGroupInfo(ByVal request As SaveEFTGroupInfo.Request) As SaveEFTGroupInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEFTGroupInfo(ByVal request As SaveEFTGroupInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveEFTGroupInfo(ByVal e As IAsyncResult) As SaveEFTGroupInfo.Response

#End Region

#Region " Validate Routing Number Against List "

        ''' <summary>
        ''' Routing-number validation is a service round trip rather than local logic. Callers that
        ''' must not block can use the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function ValidateRoutingNumberAgainstList(ByVal request As ValidateRoutingNumberAgainstList.Request) As ValidateRoutingNumberAgainstList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateRoutingNumberAgainstList(ByVal request As ValidateRoutingNumberAgainstList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateRoutingNumberAgainstList(ByVal e As IAsyncResult) As ValidateRoutingNumberAgainstList.Response

#End Region

#Region " LoadCustomerAndPaymentProfiles "

        ''' <summary>
        ''' Customer and payment profiles are loaded together in one Response and saved together in
        ''' one Request, while DeletePaymentProfile has its own separate request.
        ''' </summary>
        <OperationContract()>
        Function LoadCustomerAndPaymentProfiles(ByVal request As LoadCustomerAndPaymentProfiles.Request) As LoadCustomerAndPaymentProfiles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomerAndPaymentProfiles(ByVal request As LoadCustomerAndPaymentProfiles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCustomerAndPaymentProfiles(ByVal e As IAsyncResult) As LoadCustomerAndPaymentProfiles.Response

#End Region

#Region " SaveCustomerAndPaymentProfiles "

        <OperationContract()>
        Function SaveCustomerAndPaymentProfiles(ByVal request As SaveCustomerAndPaymentProfiles.Request) As SaveCustomerAndPaymentProfiles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCustomerAndPaymentProfiles(ByVal request As SaveCustomerAndPaymentProfiles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveCustomerAndPaymentProfiles(ByVal e As IAsyncResult) As SaveCustomerAndPaymentProfiles.Response

#End Region

#Region " DeletePaymentProfile "

        <OperationContract()>
        Function DeletePaymentProfile(ByVal request As DeletePaymentProfile.Request) As DeletePaymentProfile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePaymentProfile(ByVal request As DeletePaymentProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeletePaymentProfile(ByVal e As IAsyncResult) As DeletePaymentProfile.Response

#End Region

#Region " ProcessEFTReturn "

        <OperationContract()>
        Function ProcessEFTReturn(ByVal request As ProcessEFTReturn.Request) As ProcessEFTReturn.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessEFTReturn(ByVal request As ProcessEFTReturn.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessEFTReturn(ByVal e As IAsyncResult) As ProcessEFTReturn.Response

#End Region

#Region " SaveEFTToken "

        ''' <summary>
        ''' SaveEFTToken and SetDefaultToken are separate operations with separate messages, so the
        ''' contract itself imposes no order between them.
        ''' </summary>
        <OperationContract()>
        Function SaveEFTToken(ByVal request As SaveEFTToken.Request) As SaveEFTToken.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEFTToken(ByVal request As SaveEFTToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveEFTToken(ByVal e As IAsyncResult) As SaveEFTToken.Response

#End Region

#Region " SetDefaultToken "

        <OperationContract()>
        Function SetDefaultToken(ByVal request As SetDefaultToken.Request) As SetDefaultToken.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSetDefaultToken(ByVal request As SetDefaultToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSetDefaultToken(ByVal e As IAsyncResult) As SetDefaultToken.Response

#End Region

#Region " LoadTransferablePaymentProfiles "

        ''' <summary>
        ''' This operation is offered only synchronously, with no Begin/End pair, so clients of this
        ''' interface must call it on a thread that can block until the response arrives.
        ''' </summary>
        <OperationContract()>
        Function LoadTransferablePaymentProfiles(ByVal request As LoadTransferablePaymentProfiles.Request) As LoadTransferablePaymentProfiles.Response

#End Region

#Region " TransferPaymentProfiles "

        ''' <summary>
        ''' This operation is also synchronous only, so a caller that loads with
        ''' LoadTransferablePaymentProfiles and then transfers makes two blocking calls.
        ''' </summary>
        <OperationContract()>
        Function TransferPaymentProfiles(ByVal request As TransferPaymentProfiles.Request) As TransferPaymentProfiles.Response

#End Region

    End Interface

End Namespace
