Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.BillingService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' One WCF contract for billing. Each operation takes one Request and returns one Response from
    ''' the nested type of the same name under Messages.BillingService, so fields can be added to
    ''' those data contracts without changing operation signatures. DataContractFormat puts every
    ''' Request and Response type through the DataContractSerializer, so those types must be
    ''' serializable by it. Switching to XmlSerializerFormat would change the wire format for all
    ''' callers at once. The contract name defaults to IBillingService and the namespace to the WCF
    ''' default, because ServiceContract sets neither. Implementers must also supply the members of
    ''' IServiceBaseWithIDisposable.
    ''' </summary>
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IBillingService
        Inherits IServiceBaseWithIDisposable

#Region " Load "

        ''' <summary>
        ''' The operation name comes from the method name, so it must stay unique in this contract;
        ''' WCF rejects two operations with one name. It also forms the default action,
        ''' "&lt;namespace&gt;/IBillingService/Load", with the reply action
        ''' "&lt;namespace&gt;/IBillingService/LoadResponse". Renaming the method therefore changes
        ''' what existing clients send and expect. The parameter name is part of the message too:
        ''' the body is a Load element holding a request element, and the reply is LoadResponse
        ''' holding LoadResult. Renaming "request" changes the wire format.
        ''' </summary>
        <OperationContract()>
        Function Load(ByVal request As Load.Request) As Load.Response

        ''' <summary>
        ''' With AsyncPattern, WCF drops the "Begin" prefix to get the operation name, so BeginLoad
        ''' maps to the same "Load" operation and action as the method above. The async form is not
        ''' visible on the wire, and clients cannot tell which form the service implements. The
        ''' parameters before the last two must match Load in count and type, or WCF throws when it
        ''' builds the contract. The callback and state arguments never go into the message. The
        ''' state comes back as IAsyncResult.AsyncState, which is why Object can be escaped as
        ''' [object] here at no cost.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoad(ByVal request As Load.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must not carry OperationContract: WCF finds the End half only by the name "End" plus the
        ''' operation name. Renaming BeginLoad or EndLoad alone breaks the pairing. Its return type
        ''' must match Load's. Each BeginLoad call is finished by exactly one EndLoad call with the
        ''' IAsyncResult it returned. On the client side, that is where the reply or any fault of
        ''' the call comes back.
        ''' </summary>
        Function EndLoad(ByVal e As IAsyncResult) As Load.Response

#End Region

#Region " LoadBillingAccountsByClient "

        ''' <summary>
        ''' Same naming rules as Load: the method name fixes the operation name and action, and
        ''' "request" fixes the body element name.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingAccountsByClient(ByVal request As LoadBillingAccountsByClient.Request) As LoadBillingAccountsByClient.Response

        ''' <summary>
        ''' Maps to operation LoadBillingAccountsByClient. Its request type must stay the one used
        ''' by the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingAccountsByClient(ByVal request As LoadBillingAccountsByClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Paired with BeginLoadBillingAccountsByClient only by name, so both must be renamed
        ''' together.
        ''' </summary>
        Function EndLoadBillingAccountsByClient(ByVal e As IAsyncResult) As LoadBillingAccountsByClient.Response

#End Region

#Region " LoadBillingAccountById "

        ''' <summary>
        ''' A separate operation from GetBillingAccountId; each has its own action, and the two
        ''' cannot be merged without breaking callers of either.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingAccountById(ByVal request As LoadBillingAccountById.Request) As LoadBillingAccountById.Response

        ''' <summary>
        ''' Request type and parameter count must equal those of LoadBillingAccountById, or the
        ''' contract fails to load.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingAccountById(ByVal request As LoadBillingAccountById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Carries no OperationContract, so WCF reaches EndLoadBillingAccountById only through its
        ''' Begin half. Its parameter name "e" never appears in any message, so renaming it does not
        ''' change the wire format.
        ''' </summary>
        Function EndLoadBillingAccountById(ByVal e As IAsyncResult) As LoadBillingAccountById.Response

#End Region

#Region " LoadPoliciesByClient "

        ''' <summary>
        ''' With the default namespace, a call to this operation carries the action
        ''' "&lt;namespace&gt;/IBillingService/LoadPoliciesByClient". Its reply carries the same
        ''' string with "Response" appended.
        ''' </summary>
        <OperationContract()>
        Function LoadPoliciesByClient(ByVal request As LoadPoliciesByClient.Request) As LoadPoliciesByClient.Response

        ''' <summary>
        ''' Removing "Begin" from BeginLoadPoliciesByClient gives exactly LoadPoliciesByClient. That
        ''' is how this method joins the operation declared just above instead of creating a second
        ''' one.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPoliciesByClient(ByVal request As LoadPoliciesByClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must return LoadPoliciesByClient.Response, the same type as the synchronous form.
        ''' Otherwise WCF rejects the pairing when it builds the contract description.
        ''' </summary>
        Function EndLoadPoliciesByClient(ByVal e As IAsyncResult) As LoadPoliciesByClient.Response

#End Region

#Region " LoadPreview "

        ''' <summary>
        ''' Request-reply like every operation here. No IsOneWay is set, so callers always wait for
        ''' the Response.
        ''' </summary>
        <OperationContract()>
        Function LoadPreview(ByVal request As LoadPreview.Request) As LoadPreview.Response

        ''' <summary>
        ''' Async form of LoadPreview; it sends the same message as the synchronous call.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPreview(ByVal request As LoadPreview.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the LoadPreview.Response produced by the matching BeginLoadPreview call. The
        ''' IAsyncResult passed in must be the one that call returned.
        ''' </summary>
        Function EndLoadPreview(ByVal e As IAsyncResult) As LoadPreview.Response

#End Region

#Region " LoadMortgagees "

        ''' <summary>
        ''' WCF compares operation names as case-sensitive XML names, while VB ignores case in
        ''' identifiers. Recasing this method to "LoadMortGagees" would still compile for every VB
        ''' caller, but it would change the action on the wire.
        ''' </summary>
        <OperationContract()>
        Function LoadMortgagees(ByVal request As LoadMortgagees.Request) As LoadMortgagees.Response

        ''' <summary>
        ''' The prefix is removed exactly: BeginLoadMortgagees becomes LoadMortgagees, not Load. So
        ''' it never collides with the Load operation, even though both names start with "Load".
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMortgagees(ByVal request As LoadMortgagees.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Located through "End" plus LoadMortgagees and carries no attribute of its own. It
        ''' returns the same type as the synchronous form.
        ''' </summary>
        Function EndLoadMortgagees(ByVal e As IAsyncResult) As LoadMortgagees.Response

#End Region

#Region " LoadPolicyAgencyBillTo "

        ''' <summary>
        ''' Every class implementing IBillingService must supply this member through an Implements
        ''' clause. The implementing method may have a different VB name, because WCF takes the
        ''' operation name from this interface member, not from the class.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyAgencyBillTo(ByVal request As LoadPolicyAgencyBillTo.Request) As LoadPolicyAgencyBillTo.Response

        ''' <summary>
        ''' The callback and [object] arguments stay in the calling process. Only the
        ''' LoadPolicyAgencyBillTo.Request goes into the message body.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyAgencyBillTo(ByVal request As LoadPolicyAgencyBillTo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Completes a BeginLoadPolicyAgencyBillTo call and yields the same response type the
        ''' synchronous form returns.
        ''' </summary>
        Function EndLoadPolicyAgencyBillTo(ByVal e As IAsyncResult) As LoadPolicyAgencyBillTo.Response

#End Region

#Region " GetChargeInfo "

        ''' <summary>
        ''' No FaultContract is declared on this or any other operation here. The contract therefore
        ''' publishes no typed faults, and errors reach callers as untyped faults.
        ''' </summary>
        <OperationContract()>
        Function GetChargeInfo(ByVal request As GetChargeInfo.Request) As GetChargeInfo.Response

        ''' <summary>
        ''' Renaming [object] to a different name is invisible to callers, since neither it nor
        ''' callback is part of the GetChargeInfo message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetChargeInfo(ByVal request As GetChargeInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The return type is fixed to GetChargeInfo.Response by the synchronous declaration above.
        ''' </summary>
        Function EndGetChargeInfo(ByVal e As IAsyncResult) As GetChargeInfo.Response

#End Region

#Region " GetBillingAccountChargeInfo "

        ''' <summary>
        ''' The name differs from GetChargeInfo only by "BillingAccount". WCF treats the two as
        ''' unrelated operations, each with its own action and request type, so changing one message
        ''' type does not reach callers of the other.
        ''' </summary>
        <OperationContract()>
        Function GetBillingAccountChargeInfo(ByVal request As GetBillingAccountChargeInfo.Request) As GetBillingAccountChargeInfo.Response

        ''' <summary>
        ''' Maps to GetBillingAccountChargeInfo once "Begin" is removed. Its first parameter must be
        ''' GetBillingAccountChargeInfo.Request, the same as in the synchronous signature.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingAccountChargeInfo(ByVal request As GetBillingAccountChargeInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Paired only by name. Renaming it alone leaves BeginGetBillingAccountChargeInfo without
        ''' an End method, and the contract then fails to load.
        ''' </summary>
        Function EndGetBillingAccountChargeInfo(ByVal e As IAsyncResult) As GetBillingAccountChargeInfo.Response

#End Region

#Region " GetCashInfo "

        ''' <summary>
        ''' Example reply body: a GetCashInfoResponse element holding GetCashInfoResult. The
        ''' DataContractSerializer turns that element back into a GetCashInfo.Response.
        ''' </summary>
        <OperationContract()>
        Function GetCashInfo(ByVal request As GetCashInfo.Request) As GetCashInfo.Response

        ''' <summary>
        ''' On a client, this returns at once, and the callback runs when the reply arrives,
        ''' possibly on another thread. The state object comes back through the IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCashInfo(ByVal request As GetCashInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call this with the IAsyncResult from BeginGetCashInfo. It returns the
        ''' GetCashInfo.Response, or raises the fault the call produced.
        ''' </summary>
        Function EndGetCashInfo(ByVal e As IAsyncResult) As GetCashInfo.Response

#End Region

#Region " GetBillingAccountCashInfo "

        ''' <summary>
        ''' The name differs from GetCashInfo only by "BillingAccount". WCF treats them as unrelated
        ''' operations with separate actions and request types.
        ''' </summary>
        <OperationContract()>
        Function GetBillingAccountCashInfo(ByVal request As GetBillingAccountCashInfo.Request) As GetBillingAccountCashInfo.Response

        ''' <summary>
        ''' Async entry for GetBillingAccountCashInfo. The only parameter before callback must be
        ''' one GetBillingAccountCashInfo.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingAccountCashInfo(ByVal request As GetBillingAccountCashInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF locates this from BeginGetBillingAccountCashInfo by name. It returns
        ''' GetBillingAccountCashInfo.Response.
        ''' </summary>
        Function EndGetBillingAccountCashInfo(ByVal e As IAsyncResult) As GetBillingAccountCashInfo.Response

#End Region

#Region " GetBillingAccountFutureInfo "

        ''' <summary>
        ''' Adding a data member to GetBillingAccountFutureInfo.Request leaves this signature and
        ''' action unchanged; only the serialized body grows.
        ''' </summary>
        <OperationContract()>
        Function GetBillingAccountFutureInfo(ByVal request As GetBillingAccountFutureInfo.Request) As GetBillingAccountFutureInfo.Response

        ''' <summary>
        ''' Both forms of GetBillingAccountFutureInfo share one action. A client can switch between
        ''' them without any change on the service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingAccountFutureInfo(ByVal request As GetBillingAccountFutureInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns GetBillingAccountFutureInfo.Response. The parameter name e is local to this
        ''' declaration.
        ''' </summary>
        Function EndGetBillingAccountFutureInfo(ByVal e As IAsyncResult) As GetBillingAccountFutureInfo.Response

#End Region

#Region " GetMiscellaneousChargeCashDetails "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetMiscellaneousChargeCashDetails".
        ''' Renaming the method changes this string for every client.
        ''' </summary>
        <OperationContract()>
        Function GetMiscellaneousChargeCashDetails(ByVal request As GetMiscellaneousChargeCashDetails.Request) As GetMiscellaneousChargeCashDetails.Response

        ''' <summary>
        ''' Because AsyncPattern is True, this does not add a BeginGetMiscellaneousChargeCashDetails
        ''' operation. It becomes the async half of the one above.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetMiscellaneousChargeCashDetails(ByVal request As GetMiscellaneousChargeCashDetails.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its only parameter is the IAsyncResult handed back by
        ''' BeginGetMiscellaneousChargeCashDetails, and it returns the synchronous form's response
        ''' type.
        ''' </summary>
        Function EndGetMiscellaneousChargeCashDetails(ByVal e As IAsyncResult) As GetMiscellaneousChargeCashDetails.Response

#End Region

#Region " GetPrintProcessBillingReceipt "

        ''' <summary>
        ''' Keeps the parameter name "request", so the body element stays "request" inside the
        ''' GetPrintProcessBillingReceipt wrapper.
        ''' </summary>
        <OperationContract()>
        Function GetPrintProcessBillingReceipt(ByVal request As GetPrintProcessBillingReceipt.Request) As GetPrintProcessBillingReceipt.Response

        ''' <summary>
        ''' Under the APM convention, an implementation invokes callback once the work completes and
        ''' exposes the state argument as AsyncState on the returned IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPrintProcessBillingReceipt(ByVal request As GetPrintProcessBillingReceipt.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Yields GetPrintProcessBillingReceipt.Response, the type the synchronous method returns.
        ''' </summary>
        Function EndGetPrintProcessBillingReceipt(ByVal e As IAsyncResult) As GetPrintProcessBillingReceipt.Response

#End Region

#Region " GetBillingHistory "

        ''' <summary>
        ''' GetBillingHistory, SaveBillingHistory and LoadAccountHistory are three independent
        ''' operations. Their similar names give them nothing in common on the wire.
        ''' </summary>
        <OperationContract()>
        Function GetBillingHistory(ByVal request As GetBillingHistory.Request) As GetBillingHistory.Response

        ''' <summary>
        ''' Removing "Begin" gives GetBillingHistory, so both forms share that single action.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingHistory(ByVal request As GetBillingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns GetBillingHistory.Response for the IAsyncResult produced by
        ''' BeginGetBillingHistory.
        ''' </summary>
        Function EndGetBillingHistory(ByVal e As IAsyncResult) As GetBillingHistory.Response

#End Region

#Region " GetBillingDataFromBusinessData "

        ''' <summary>
        ''' The request and response types are nested under GetBillingDataFromBusinessData. They are
        ''' separate from GetBillingBusinessData's types, even though the names overlap.
        ''' </summary>
        <OperationContract()>
        Function GetBillingDataFromBusinessData(ByVal request As GetBillingDataFromBusinessData.Request) As GetBillingDataFromBusinessData.Response

        ''' <summary>
        ''' The request must be GetBillingDataFromBusinessData.Request. AsyncCallback and Object
        ''' must stay the last two parameters, in that order, for WCF to accept the async pattern.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingDataFromBusinessData(ByVal request As GetBillingDataFromBusinessData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The End half, found by name. It returns GetBillingDataFromBusinessData.Response.
        ''' </summary>
        Function EndGetBillingDataFromBusinessData(ByVal e As IAsyncResult) As GetBillingDataFromBusinessData.Response

#End Region

#Region " GetCheckPayeeInfo "

        ''' <summary>
        ''' The operation name is "GetCheckPayeeInfo". GetAutomaticRefundCheckPayeeInfo further down
        ''' is a different operation, despite the shared suffix.
        ''' </summary>
        <OperationContract()>
        Function GetCheckPayeeInfo(ByVal request As GetCheckPayeeInfo.Request) As GetCheckPayeeInfo.Response

        ''' <summary>
        ''' Maps to GetCheckPayeeInfo. The callback is never serialized.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCheckPayeeInfo(ByVal request As GetCheckPayeeInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half of GetCheckPayeeInfo. It is called once for each Begin call, with that call's
        ''' IAsyncResult.
        ''' </summary>
        Function EndGetCheckPayeeInfo(ByVal e As IAsyncResult) As GetCheckPayeeInfo.Response

#End Region

#Region " GetCommissionInfo "

        ''' <summary>
        ''' GetCommissionInfo and GetAgencyStatementCommissionInfo each keep their own action.
        ''' Changing one's message types does not affect callers of the other.
        ''' </summary>
        <OperationContract()>
        Function GetCommissionInfo(ByVal request As GetCommissionInfo.Request) As GetCommissionInfo.Response

        ''' <summary>
        ''' Async half of GetCommissionInfo. The service cannot tell from the message which form a
        ''' client used.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCommissionInfo(ByVal request As GetCommissionInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same GetCommissionInfo.Response as the synchronous form.
        ''' </summary>
        Function EndGetCommissionInfo(ByVal e As IAsyncResult) As GetCommissionInfo.Response

#End Region

#Region " GetReceiptInfo "

        ''' <summary>
        ''' Request-reply with no IsOneWay. A synchronous caller blocks, and an async caller waits
        ''' on its callback, until the GetReceiptInfo reply arrives.
        ''' </summary>
        <OperationContract()>
        Function GetReceiptInfo(ByVal request As GetReceiptInfo.Request) As GetReceiptInfo.Response

        ''' <summary>
        ''' WCF derives the name "GetReceiptInfo" from this method by removing "Begin".
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetReceiptInfo(ByVal request As GetReceiptInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Only the parameter's type, IAsyncResult, matters for pairing; its name does not.
        ''' </summary>
        Function EndGetReceiptInfo(ByVal e As IAsyncResult) As GetReceiptInfo.Response

#End Region

#Region " GetFutureCash "

        ''' <summary>
        ''' GetFutureCash, ChangeFutureCash and DeleteFutureCash are three operations. Each has its
        ''' own action, and they share no request type.
        ''' </summary>
        <OperationContract()>
        Function GetFutureCash(ByVal request As GetFutureCash.Request) As GetFutureCash.Response

        ''' <summary>
        ''' Maps to GetFutureCash. Its request type must match the synchronous form's.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFutureCash(ByVal request As GetFutureCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Finishes BeginGetFutureCash and returns GetFutureCash.Response.
        ''' </summary>
        Function EndGetFutureCash(ByVal e As IAsyncResult) As GetFutureCash.Response

#End Region

#Region " ChangeFutureCash "

        ''' <summary>
        ''' Updates go through the same request-reply shape as reads; a caller learns the outcome
        ''' only from the Response.
        ''' </summary>
        <OperationContract()>
        Function ChangeFutureCash(ByVal request As ChangeFutureCash.Request) As ChangeFutureCash.Response

        ''' <summary>
        ''' Maps to ChangeFutureCash. Changing its request or response type without changing the
        ''' synchronous form stops the contract from loading.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginChangeFutureCash(ByVal request As ChangeFutureCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Under the APM convention, calling this before the call completes waits for the reply. It
        ''' returns ChangeFutureCash.Response.
        ''' </summary>
        Function EndChangeFutureCash(ByVal e As IAsyncResult) As ChangeFutureCash.Response

#End Region

#Region " DeleteFutureCash "

        ''' <summary>
        ''' The reply action is "&lt;namespace&gt;/IBillingService/DeleteFutureCashResponse"; the
        ''' request action is the same without the "Response" suffix.
        ''' </summary>
        <OperationContract()>
        Function DeleteFutureCash(ByVal request As DeleteFutureCash.Request) As DeleteFutureCash.Response

        ''' <summary>
        ''' Removing "Begin" gives DeleteFutureCash, so this is that operation's async half.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteFutureCash(ByVal request As DeleteFutureCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning DeleteFutureCash.Response.
        ''' </summary>
        Function EndDeleteFutureCash(ByVal e As IAsyncResult) As DeleteFutureCash.Response

#End Region

#Region " GetPolicyCreditCardInfo "

        ''' <summary>
        ''' No ProtectionLevel is set on this OperationContract, so message protection for
        ''' GetPolicyCreditCardInfo comes from the binding.
        ''' </summary>
        <OperationContract()>
        Function GetPolicyCreditCardInfo(ByVal request As GetPolicyCreditCardInfo.Request) As GetPolicyCreditCardInfo.Response

        ''' <summary>
        ''' Async half of GetPolicyCreditCardInfo. It also sets no ProtectionLevel of its own.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyCreditCardInfo(ByVal request As GetPolicyCreditCardInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name from its Begin half. It returns GetPolicyCreditCardInfo.Response.
        ''' </summary>
        Function EndGetPolicyCreditCardInfo(ByVal e As IAsyncResult) As GetPolicyCreditCardInfo.Response

#End Region

#Region " SavePolicyCreditCardInfo "

        ''' <summary>
        ''' The request type is a data contract, so whatever card data it holds crosses the wire
        ''' under the binding's settings, not this contract's.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyCreditCardInfo(ByVal request As SavePolicyCreditCardInfo.Request) As SavePolicyCreditCardInfo.Response

        ''' <summary>
        ''' Async form of SavePolicyCreditCardInfo, on the same action and message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyCreditCardInfo(ByVal request As SavePolicyCreditCardInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half of SavePolicyCreditCardInfo. It has no OperationContract and takes its
        ''' operation from BeginSavePolicyCreditCardInfo.
        ''' </summary>
        Function EndSavePolicyCreditCardInfo(ByVal e As IAsyncResult) As SavePolicyCreditCardInfo.Response

#End Region

#Region " GetPolicyEftInfo "

        ''' <summary>
        ''' No ProtectionLevel is set here either, so GetPolicyEftInfo gets whatever protection the
        ''' binding applies.
        ''' </summary>
        <OperationContract()>
        Function GetPolicyEftInfo(ByVal request As GetPolicyEftInfo.Request) As GetPolicyEftInfo.Response

        ''' <summary>
        ''' Maps to GetPolicyEftInfo by removing "Begin".
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyEftInfo(ByVal request As GetPolicyEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns GetPolicyEftInfo.Response for the matching Begin call.
        ''' </summary>
        Function EndGetPolicyEftInfo(ByVal e As IAsyncResult) As GetPolicyEftInfo.Response

#End Region

#Region " LoadPolicyHolderEftInfo "

        ''' <summary>
        ''' Separate from GetPolicyEftInfo, with a different verb, action and request type.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyHolderEftInfo(ByVal request As LoadPolicyHolderEftInfo.Request) As LoadPolicyHolderEftInfo.Response

        ''' <summary>
        ''' Async half of LoadPolicyHolderEftInfo. Only the request is serialized.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyHolderEftInfo(ByVal request As LoadPolicyHolderEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half. Its return type follows the synchronous declaration.
        ''' </summary>
        Function EndLoadPolicyHolderEftInfo(ByVal e As IAsyncResult) As LoadPolicyHolderEftInfo.Response

#End Region

#Region " SavePolicyEftInfo "

        ''' <summary>
        ''' SavePolicyEftInfo and SavePolicyHolderEftInfo differ by one word in the name and are
        ''' entirely separate operations.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyEftInfo(ByVal request As SavePolicyEftInfo.Request) As SavePolicyEftInfo.Response

        ''' <summary>
        ''' Begin half. The callback and [object] parameters must stay last.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyEftInfo(ByVal request As SavePolicyEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SavePolicyEftInfo.Response.
        ''' </summary>
        Function EndSavePolicyEftInfo(ByVal e As IAsyncResult) As SavePolicyEftInfo.Response

#End Region

#Region " SavePolicyHolderEftInfo "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/SavePolicyHolderEftInfo", distinct
        ''' from SavePolicyEftInfo's.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyHolderEftInfo(ByVal request As SavePolicyHolderEftInfo.Request) As SavePolicyHolderEftInfo.Response

        ''' <summary>
        ''' Maps to SavePolicyHolderEftInfo by removing "Begin".
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyHolderEftInfo(ByVal request As SavePolicyHolderEftInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns SavePolicyHolderEftInfo.Response.
        ''' </summary>
        Function EndSavePolicyHolderEftInfo(ByVal e As IAsyncResult) As SavePolicyHolderEftInfo.Response

#End Region

#Region " GetSingleBillingPayPlan "

        ''' <summary>
        ''' GetSingleBillingPayPlan and LoadSingleBillingPayPlan, further down, share a noun but not
        ''' an action. Each has its own request type.
        ''' </summary>
        <OperationContract()>
        Function GetSingleBillingPayPlan(ByVal request As GetSingleBillingPayPlan.Request) As GetSingleBillingPayPlan.Response

        ''' <summary>
        ''' Async half of GetSingleBillingPayPlan.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSingleBillingPayPlan(ByVal request As GetSingleBillingPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetSingleBillingPayPlan(ByVal e As IAsyncResult) As GetSingleBillingPayPlan.Response

#End Region

#Region " GetBillingPayPlanInstallment "

        ''' <summary>
        ''' Differs from LoadBillingPayPlanInstallment and LoadSingleBillingPayPlanInstallment only
        ''' in wording, yet all three are separate operations.
        ''' </summary>
        <OperationContract()>
        Function GetBillingPayPlanInstallment(ByVal request As GetBillingPayPlanInstallment.Request) As GetBillingPayPlanInstallment.Response

        ''' <summary>
        ''' Begin half mapping to GetBillingPayPlanInstallment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingPayPlanInstallment(ByVal request As GetBillingPayPlanInstallment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetBillingPayPlanInstallment.Response.
        ''' </summary>
        Function EndGetBillingPayPlanInstallment(ByVal e As IAsyncResult) As GetBillingPayPlanInstallment.Response

#End Region

#Region " UpdateAccountPayPlan "

        ''' <summary>
        ''' Nothing in this contract orders UpdateAccountPayPlan after IsPayPlanChangeAllowed. Each
        ''' is its own independent call.
        ''' </summary>
        <OperationContract()>
        Function UpdateAccountPayPlan(ByVal request As UpdateAccountPayPlan.Request) As UpdateAccountPayPlan.Response

        ''' <summary>
        ''' Async half of UpdateAccountPayPlan.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateAccountPayPlan(ByVal request As UpdateAccountPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning UpdateAccountPayPlan.Response.
        ''' </summary>
        Function EndUpdateAccountPayPlan(ByVal e As IAsyncResult) As UpdateAccountPayPlan.Response

#End Region

#Region " ApplyBillingAccountPayment "

        ''' <summary>
        ''' The operation name and action come from this method name. A renamed method is a
        ''' different operation to existing clients.
        ''' </summary>
        <OperationContract()>
        Function ApplyBillingAccountPayment(ByVal request As ApplyBillingAccountPayment.Request) As ApplyBillingAccountPayment.Response

        ''' <summary>
        ''' Async form of ApplyBillingAccountPayment; one message on the wire for both forms.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyBillingAccountPayment(ByVal request As ApplyBillingAccountPayment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must be called once for each BeginApplyBillingAccountPayment, with that call's
        ''' IAsyncResult.
        ''' </summary>
        Function EndApplyBillingAccountPayment(ByVal e As IAsyncResult) As ApplyBillingAccountPayment.Response

#End Region

#Region " ApplyMultiplePaymentsToPoliciesInBillingAccount "

        ''' <summary>
        ''' However many payments the request carries, they travel as one message and come back as
        ''' one reply. Its size is therefore bounded by the binding's message quota.
        ''' </summary>
        <OperationContract()>
        Function ApplyMultiplePaymentsToPoliciesInBillingAccount(ByVal request As ApplyMultiplePaymentsToPoliciesInBillingAccount.Request) As ApplyMultiplePaymentsToPoliciesInBillingAccount.Response

        ''' <summary>
        ''' Named by adding "Begin" to the long operation name. Both names must change together.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyMultiplePaymentsToPoliciesInBillingAccount(ByVal request As ApplyMultiplePaymentsToPoliciesInBillingAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half. Renaming ApplyMultiplePaymentsToPoliciesInBillingAccount means renaming all
        ''' three methods.
        ''' </summary>
        Function EndApplyMultiplePaymentsToPoliciesInBillingAccount(ByVal e As IAsyncResult) As ApplyMultiplePaymentsToPoliciesInBillingAccount.Response

#End Region

#Region " ApplyCash "

        ''' <summary>
        ''' ApplyCash and ValidateApplyCash are separate operations with separate messages. Calling
        ''' one does not invoke the other through this contract.
        ''' </summary>
        <OperationContract()>
        Function ApplyCash(ByVal request As ApplyCash.Request) As ApplyCash.Response

        ''' <summary>
        ''' Request and response types must stay ApplyCash.Request and ApplyCash.Response, matching
        ''' the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyCash(ByVal request As ApplyCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Completes BeginApplyCash, and its return type must match ApplyCash's. ValidateApplyCash
        ''' has a separate Begin/End pair.
        ''' </summary>
        Function EndApplyCash(ByVal e As IAsyncResult) As ApplyCash.Response

#End Region

#Region " ApplyBillingAccountAdjustment "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/ApplyBillingAccountAdjustment".
        ''' </summary>
        <OperationContract()>
        Function ApplyBillingAccountAdjustment(ByVal request As ApplyBillingAccountAdjustment.Request) As ApplyBillingAccountAdjustment.Response

        ''' <summary>
        ''' Async half of ApplyBillingAccountAdjustment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyBillingAccountAdjustment(ByVal request As ApplyBillingAccountAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ApplyBillingAccountAdjustment.Response.
        ''' </summary>
        Function EndApplyBillingAccountAdjustment(ByVal e As IAsyncResult) As ApplyBillingAccountAdjustment.Response

#End Region

#Region " ApplyCredit "

        ''' <summary>
        ''' ApplyCredit and ApplyCharge have parallel shapes but separate actions and message types.
        ''' </summary>
        <OperationContract()>
        Function ApplyCredit(ByVal request As ApplyCredit.Request) As ApplyCredit.Response

        ''' <summary>
        ''' Async half of ApplyCredit.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyCredit(ByVal request As ApplyCredit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ApplyCredit.Response.
        ''' </summary>
        Function EndApplyCredit(ByVal e As IAsyncResult) As ApplyCredit.Response

#End Region

#Region " ApplyCharge "

        ''' <summary>
        ''' Request-reply, so ApplyCharge.Response is the only way the result comes back.
        ''' </summary>
        <OperationContract()>
        Function ApplyCharge(ByVal request As ApplyCharge.Request) As ApplyCharge.Response

        ''' <summary>
        ''' Async half of ApplyCharge, on the same action.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyCharge(ByVal request As ApplyCharge.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name to BeginApplyCharge.
        ''' </summary>
        Function EndApplyCharge(ByVal e As IAsyncResult) As ApplyCharge.Response

#End Region

#Region " ReversalCashAdjustment "

        ''' <summary>
        ''' Each reversal operation has its own Request type, so the two reversals cannot share a
        ''' message shape without a contract change.
        ''' </summary>
        <OperationContract()>
        Function ReversalCashAdjustment(ByVal request As ReversalCashAdjustment.Request) As ReversalCashAdjustment.Response

        ''' <summary>
        ''' Async half of ReversalCashAdjustment. Its request must be
        ''' ReversalCashAdjustment.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReversalCashAdjustment(ByVal request As ReversalCashAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ReversalCashAdjustment.Response.
        ''' </summary>
        Function EndReversalCashAdjustment(ByVal e As IAsyncResult) As ReversalCashAdjustment.Response

#End Region

#Region " ReversalChargesCreditsAdjustment "

        ''' <summary>
        ''' Takes ReversalChargesCreditsAdjustment.Request, which is distinct from the cash
        ''' reversal's request type.
        ''' </summary>
        <OperationContract()>
        Function ReversalChargesCreditsAdjustment(ByVal request As ReversalChargesCreditsAdjustment.Request) As ReversalChargesCreditsAdjustment.Response

        ''' <summary>
        ''' Async half of ReversalChargesCreditsAdjustment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReversalChargesCreditsAdjustment(ByVal request As ReversalChargesCreditsAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndReversalChargesCreditsAdjustment(ByVal e As IAsyncResult) As ReversalChargesCreditsAdjustment.Response

#End Region

#Region " VoidRefundCheck "

        ''' <summary>
        ''' VoidRefundCheck and ProcessRefundCheck are separate operations, and the contract imposes
        ''' no order between them.
        ''' </summary>
        <OperationContract()>
        Function VoidRefundCheck(ByVal request As VoidRefundCheck.Request) As VoidRefundCheck.Response

        ''' <summary>
        ''' Async half of VoidRefundCheck.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVoidRefundCheck(ByVal request As VoidRefundCheck.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning VoidRefundCheck.Response.
        ''' </summary>
        Function EndVoidRefundCheck(ByVal e As IAsyncResult) As VoidRefundCheck.Response

#End Region

#Region " ProcessRefundCheck "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/ProcessRefundCheck".
        ''' </summary>
        <OperationContract()>
        Function ProcessRefundCheck(ByVal request As ProcessRefundCheck.Request) As ProcessRefundCheck.Response

        ''' <summary>
        ''' Async half of ProcessRefundCheck.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessRefundCheck(ByVal request As ProcessRefundCheck.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ProcessRefundCheck.Response.
        ''' </summary>
        Function EndProcessRefundCheck(ByVal e As IAsyncResult) As ProcessRefundCheck.Response

#End Region

#Region " IsDueDateChangeAllowed "

        ''' <summary>
        ''' The answer comes back wrapped in IsDueDateChangeAllowed.Response rather than as a bare
        ''' Boolean, so the reply can gain fields without a signature change.
        ''' </summary>
        <OperationContract()>
        Function IsDueDateChangeAllowed(ByVal request As IsDueDateChangeAllowed.Request) As IsDueDateChangeAllowed.Response

        ''' <summary>
        ''' Async half of IsDueDateChangeAllowed.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIsDueDateChangeAllowed(ByVal request As IsDueDateChangeAllowed.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndIsDueDateChangeAllowed(ByVal e As IAsyncResult) As IsDueDateChangeAllowed.Response

#End Region

#Region " IsPayPlanChangeAllowed "

        ''' <summary>
        ''' Like IsDueDateChangeAllowed, this returns a Response object rather than a Boolean.
        ''' </summary>
        <OperationContract()>
        Function IsPayPlanChangeAllowed(ByVal request As IsPayPlanChangeAllowed.Request) As IsPayPlanChangeAllowed.Response

        ''' <summary>
        ''' Async half of IsPayPlanChangeAllowed.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIsPayPlanChangeAllowed(ByVal request As IsPayPlanChangeAllowed.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning IsPayPlanChangeAllowed.Response.
        ''' </summary>
        Function EndIsPayPlanChangeAllowed(ByVal e As IAsyncResult) As IsPayPlanChangeAllowed.Response

#End Region

#Region " VerifyBilling "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/VerifyBilling".
        ''' </summary>
        <OperationContract()>
        Function VerifyBilling(ByVal request As VerifyBilling.Request) As VerifyBilling.Response

        ''' <summary>
        ''' Async half of VerifyBilling.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyBilling(ByVal request As VerifyBilling.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning VerifyBilling.Response.
        ''' </summary>
        Function EndVerifyBilling(ByVal e As IAsyncResult) As VerifyBilling.Response

#End Region

#Region " EditBillingInvoice "

        ''' <summary>
        ''' No FaultContract is declared here, so callers receive failures of EditBillingInvoice as
        ''' untyped faults.
        ''' </summary>
        <OperationContract()>
        Function EditBillingInvoice(ByVal request As EditBillingInvoice.Request) As EditBillingInvoice.Response

        ''' <summary>
        ''' Async half of EditBillingInvoice.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginEditBillingInvoice(ByVal request As EditBillingInvoice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndEditBillingInvoice(ByVal e As IAsyncResult) As EditBillingInvoice.Response

#End Region

#Region " SaveBillingInfo "

        ''' <summary>
        ''' SaveBillingInfo is unrelated on the wire to the other Save operations. Each has its own
        ''' action.
        ''' </summary>
        <OperationContract()>
        Function SaveBillingInfo(ByVal request As SaveBillingInfo.Request) As SaveBillingInfo.Response

        ''' <summary>
        ''' Async half of SaveBillingInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillingInfo(ByVal request As SaveBillingInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveBillingInfo.Response.
        ''' </summary>
        Function EndSaveBillingInfo(ByVal e As IAsyncResult) As SaveBillingInfo.Response

#End Region

#Region " IssueTransaction "

        ''' <summary>
        ''' Request-reply: the Response is the only channel back for the outcome of the issue.
        ''' </summary>
        <OperationContract()>
        Function IssueTransaction(ByVal request As IssueTransaction.Request) As IssueTransaction.Response

        ''' <summary>
        ''' Async form of IssueTransaction on the same action.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIssueTransaction(ByVal request As IssueTransaction.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Completes BeginIssueTransaction. Its return type must equal that of IssueTransaction.
        ''' </summary>
        Function EndIssueTransaction(ByVal e As IAsyncResult) As IssueTransaction.Response

#End Region

#Region " RecreateInstallments "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/RecreateInstallments".
        ''' </summary>
        <OperationContract()>
        Function RecreateInstallments(ByVal request As RecreateInstallments.Request) As RecreateInstallments.Response

        ''' <summary>
        ''' Async half of RecreateInstallments.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRecreateInstallments(ByVal request As RecreateInstallments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning RecreateInstallments.Response.
        ''' </summary>
        Function EndRecreateInstallments(ByVal e As IAsyncResult) As RecreateInstallments.Response

#End Region

#Region " AddLegalNotice "

        ''' <summary>
        ''' AddLegalNotice and DeleteLegalNotice are separate operations with separate request
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function AddLegalNotice(ByVal request As AddLegalNotice.Request) As AddLegalNotice.Response

        ''' <summary>
        ''' Async half of AddLegalNotice.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddLegalNotice(ByVal request As AddLegalNotice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndAddLegalNotice(ByVal e As IAsyncResult) As AddLegalNotice.Response

#End Region

#Region " AddReminderNotice "

        ''' <summary>
        ''' Has a separate action from AddLegalNotice, even though the two names share a shape.
        ''' </summary>
        <OperationContract()>
        Function AddReminderNotice(ByVal request As AddReminderNotice.Request) As AddReminderNotice.Response

        ''' <summary>
        ''' Async half of AddReminderNotice.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddReminderNotice(ByVal request As AddReminderNotice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning AddReminderNotice.Response.
        ''' </summary>
        Function EndAddReminderNotice(ByVal e As IAsyncResult) As AddReminderNotice.Response

#End Region

#Region " DeleteCash "

        ''' <summary>
        ''' DeleteCash, DeleteFutureCash and DeleteChargeCredit each have their own action and
        ''' request type.
        ''' </summary>
        <OperationContract()>
        Function DeleteCash(ByVal request As DeleteCash.Request) As DeleteCash.Response

        ''' <summary>
        ''' Async half of DeleteCash.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCash(ByVal request As DeleteCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning DeleteCash.Response.
        ''' </summary>
        Function EndDeleteCash(ByVal e As IAsyncResult) As DeleteCash.Response

#End Region

#Region " DeleteLegalNotice "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/DeleteLegalNotice".
        ''' </summary>
        <OperationContract()>
        Function DeleteLegalNotice(ByVal request As DeleteLegalNotice.Request) As DeleteLegalNotice.Response

        ''' <summary>
        ''' Async half of DeleteLegalNotice.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteLegalNotice(ByVal request As DeleteLegalNotice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndDeleteLegalNotice(ByVal e As IAsyncResult) As DeleteLegalNotice.Response

#End Region

#Region " DeleteChargeCredit "

        ''' <summary>
        ''' A separate operation from ApplyCredit and ApplyCharge, with its own request type.
        ''' </summary>
        <OperationContract()>
        Function DeleteChargeCredit(ByVal request As DeleteChargeCredit.Request) As DeleteChargeCredit.Response

        ''' <summary>
        ''' Async half of DeleteChargeCredit.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteChargeCredit(ByVal request As DeleteChargeCredit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning DeleteChargeCredit.Response.
        ''' </summary>
        Function EndDeleteChargeCredit(ByVal e As IAsyncResult) As DeleteChargeCredit.Response

#End Region

#Region " RunDeveloperTests "

        ''' <summary>
        ''' Published in the contract like every other operation here, with its own action and
        ''' message types.
        ''' </summary>
        <OperationContract()>
        Function RunDeveloperTests(ByVal request As RunDeveloperTests.Request) As RunDeveloperTests.Response

        ''' <summary>
        ''' Async half of RunDeveloperTests. Like every Begin method here, it appears in the
        ''' published contract under the synchronous operation's name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRunDeveloperTests(ByVal request As RunDeveloperTests.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning RunDeveloperTests.Response.
        ''' </summary>
        Function EndRunDeveloperTests(ByVal e As IAsyncResult) As RunDeveloperTests.Response

#End Region

#Region " GetBillingBusinessData "

        ''' <summary>
        ''' Distinct from GetBillingDataFromBusinessData. The two names overlap, but their actions
        ''' and types do not.
        ''' </summary>
        <OperationContract()>
        Function GetBillingBusinessData(ByVal request As GetBillingBusinessData.Request) As GetBillingBusinessData.Response

        ''' <summary>
        ''' Async half of GetBillingBusinessData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingBusinessData(ByVal request As GetBillingBusinessData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetBillingBusinessData(ByVal e As IAsyncResult) As GetBillingBusinessData.Response

#End Region

#Region " LoadBillTo "

        ''' <summary>
        ''' LoadBillTo, LoadPolicyAgencyBillTo and SaveBillTo are three independent operations.
        ''' </summary>
        <OperationContract()>
        Function LoadBillTo(ByVal request As LoadBillTo.Request) As LoadBillTo.Response

        ''' <summary>
        ''' Async half of LoadBillTo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillTo(ByVal request As LoadBillTo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadBillTo.Response.
        ''' </summary>
        Function EndLoadBillTo(ByVal e As IAsyncResult) As LoadBillTo.Response

#End Region

#Region " LoadAccountHistory "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/LoadAccountHistory".
        ''' </summary>
        <OperationContract()>
        Function LoadAccountHistory(ByVal request As LoadAccountHistory.Request) As LoadAccountHistory.Response

        ''' <summary>
        ''' Async half of LoadAccountHistory.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAccountHistory(ByVal request As LoadAccountHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadAccountHistory(ByVal e As IAsyncResult) As LoadAccountHistory.Response

#End Region

#Region " SaveBillTo "

        ''' <summary>
        ''' Nothing in the contract ties SaveBillTo to LoadBillTo. Each call stands alone.
        ''' </summary>
        <OperationContract()>
        Function SaveBillTo(ByVal request As SaveBillTo.Request) As SaveBillTo.Response

        ''' <summary>
        ''' Async half of SaveBillTo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillTo(ByVal request As SaveBillTo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveBillTo.Response.
        ''' </summary>
        Function EndSaveBillTo(ByVal e As IAsyncResult) As SaveBillTo.Response

#End Region

#Region " SaveBillMethodVersion "

        ''' <summary>
        ''' The operation name includes "Version" exactly as written. Dropping or recasing any part
        ''' of it changes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveBillMethodVersion(ByVal request As SaveBillMethodVersion.Request) As SaveBillMethodVersion.Response

        ''' <summary>
        ''' Async half of SaveBillMethodVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillMethodVersion(ByVal request As SaveBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndSaveBillMethodVersion(ByVal e As IAsyncResult) As SaveBillMethodVersion.Response

#End Region

#Region " CheckForValidPercents "

        ''' <summary>
        ''' The result comes back inside CheckForValidPercents.Response, not as a bare value.
        ''' </summary>
        <OperationContract()>
        Function CheckForValidPercents(ByVal request As CheckForValidPercents.Request) As CheckForValidPercents.Response

        ''' <summary>
        ''' Async half of CheckForValidPercents.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckForValidPercents(ByVal request As CheckForValidPercents.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning CheckForValidPercents.Response.
        ''' </summary>
        Function EndCheckForValidPercents(ByVal e As IAsyncResult) As CheckForValidPercents.Response

#End Region

#Region " CreateMultipleShortPreviewInvoices "

        ''' <summary>
        ''' However many invoices are involved, this is one request message and one reply, so it is
        ''' bounded by the binding's message size quota.
        ''' </summary>
        <OperationContract()>
        Function CreateMultipleShortPreviewInvoices(ByVal request As CreateMultipleShortPreviewInvoices.Request) As CreateMultipleShortPreviewInvoices.Response

        ''' <summary>
        ''' Async half of CreateMultipleShortPreviewInvoices.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateMultipleShortPreviewInvoices(ByVal request As CreateMultipleShortPreviewInvoices.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndCreateMultipleShortPreviewInvoices(ByVal e As IAsyncResult) As CreateMultipleShortPreviewInvoices.Response

#End Region

#Region " LoadSingleBillingPayPlanInstallment "

        ''' <summary>
        ''' LoadSingleBillingPayPlanInstallment and LoadBillingPayPlanInstallment differ only by
        ''' "Single" and are separate operations.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleBillingPayPlanInstallment(ByVal request As LoadSingleBillingPayPlanInstallment.Request) As LoadSingleBillingPayPlanInstallment.Response

        ''' <summary>
        ''' Async half of LoadSingleBillingPayPlanInstallment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleBillingPayPlanInstallment(ByVal request As LoadSingleBillingPayPlanInstallment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadSingleBillingPayPlanInstallment.Response.
        ''' </summary>
        Function EndLoadSingleBillingPayPlanInstallment(ByVal e As IAsyncResult) As LoadSingleBillingPayPlanInstallment.Response

#End Region

#Region " LoadBillingPayPlanInstallment "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/LoadBillingPayPlanInstallment".
        ''' </summary>
        <OperationContract()>
        Function LoadBillingPayPlanInstallment(ByVal request As LoadBillingPayPlanInstallment.Request) As LoadBillingPayPlanInstallment.Response

        ''' <summary>
        ''' Async half of LoadBillingPayPlanInstallment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingPayPlanInstallment(ByVal request As LoadBillingPayPlanInstallment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadBillingPayPlanInstallment(ByVal e As IAsyncResult) As LoadBillingPayPlanInstallment.Response

#End Region

#Region " LoadSingleBillingPayPlan "

        ''' <summary>
        ''' A separate operation from GetSingleBillingPayPlan, with its own request type.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleBillingPayPlan(ByVal request As LoadSingleBillingPayPlan.Request) As LoadSingleBillingPayPlan.Response

        ''' <summary>
        ''' Async half of LoadSingleBillingPayPlan.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleBillingPayPlan(ByVal request As LoadSingleBillingPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadSingleBillingPayPlan.Response.
        ''' </summary>
        Function EndLoadSingleBillingPayPlan(ByVal e As IAsyncResult) As LoadSingleBillingPayPlan.Response

#End Region

#Region " LoadBillingPayPlan "

        ''' <summary>
        ''' LoadBillingPayPlan and LoadSingleBillingPayPlan each have their own action.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingPayPlan(ByVal request As LoadBillingPayPlan.Request) As LoadBillingPayPlan.Response

        ''' <summary>
        ''' Async half of LoadBillingPayPlan.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingPayPlan(ByVal request As LoadBillingPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadBillingPayPlan(ByVal e As IAsyncResult) As LoadBillingPayPlan.Response

#End Region

#Region " ProcessLegalCancellations "

        ''' <summary>
        ''' Request-reply, so the caller waits for ProcessLegalCancellations.Response, however long
        ''' the service takes, up to the binding's timeouts.
        ''' </summary>
        <OperationContract()>
        Function ProcessLegalCancellations(ByVal request As ProcessLegalCancellations.Request) As ProcessLegalCancellations.Response

        ''' <summary>
        ''' Async half of ProcessLegalCancellations. A client can use it to avoid blocking a thread
        ''' while it waits.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessLegalCancellations(ByVal request As ProcessLegalCancellations.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ProcessLegalCancellations.Response.
        ''' </summary>
        Function EndProcessLegalCancellations(ByVal e As IAsyncResult) As ProcessLegalCancellations.Response

#End Region

#Region " GetBillingSummary "

        ''' <summary>
        ''' GetBillingSummary and LoadBillingSummary differ only in the verb and are separate
        ''' operations.
        ''' </summary>
        <OperationContract()>
        Function GetBillingSummary(ByVal request As GetBillingSummary.Request) As GetBillingSummary.Response

        ''' <summary>
        ''' Async half of GetBillingSummary.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingSummary(ByVal request As GetBillingSummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetBillingSummary(ByVal e As IAsyncResult) As GetBillingSummary.Response

#End Region

#Region " SaveBillingHistory "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/SaveBillingHistory", separate from
        ''' GetBillingHistory's.
        ''' </summary>
        <OperationContract()>
        Function SaveBillingHistory(ByVal request As SaveBillingHistory.Request) As SaveBillingHistory.Response

        ''' <summary>
        ''' Async half of SaveBillingHistory.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillingHistory(ByVal request As SaveBillingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveBillingHistory.Response.
        ''' </summary>
        Function EndSaveBillingHistory(ByVal e As IAsyncResult) As SaveBillingHistory.Response

#End Region

#Region " SavePayrollDeductionInfo "

        ''' <summary>
        ''' SavePayrollDeductionInfo and LoadPayrollDeductionInfo are paired only by name. The
        ''' contract links them in no other way.
        ''' </summary>
        <OperationContract()>
        Function SavePayrollDeductionInfo(ByVal request As SavePayrollDeductionInfo.Request) As SavePayrollDeductionInfo.Response

        ''' <summary>
        ''' Async half of SavePayrollDeductionInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePayrollDeductionInfo(ByVal request As SavePayrollDeductionInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndSavePayrollDeductionInfo(ByVal e As IAsyncResult) As SavePayrollDeductionInfo.Response

#End Region

#Region " LoadPayrollDeductionInfo "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/LoadPayrollDeductionInfo".
        ''' </summary>
        <OperationContract()>
        Function LoadPayrollDeductionInfo(ByVal request As LoadPayrollDeductionInfo.Request) As LoadPayrollDeductionInfo.Response

        ''' <summary>
        ''' Async half of LoadPayrollDeductionInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayrollDeductionInfo(ByVal request As LoadPayrollDeductionInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadPayrollDeductionInfo.Response.
        ''' </summary>
        Function EndLoadPayrollDeductionInfo(ByVal e As IAsyncResult) As LoadPayrollDeductionInfo.Response

#End Region

#Region " GetAgencyBillActivity "

        ''' <summary>
        ''' A separate operation from GetAgencyStatementCommissionInfo, despite the shared "Agency"
        ''' prefix.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyBillActivity(ByVal request As GetAgencyBillActivity.Request) As GetAgencyBillActivity.Response

        ''' <summary>
        ''' Async half of GetAgencyBillActivity.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyBillActivity(ByVal request As GetAgencyBillActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetAgencyBillActivity(ByVal e As IAsyncResult) As GetAgencyBillActivity.Response

#End Region

#Region " GetAgencyStatementCommissionInfo "

        ''' <summary>
        ''' Distinct from GetCommissionInfo, with its own action and request type.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyStatementCommissionInfo(ByVal request As GetAgencyStatementCommissionInfo.Request) As GetAgencyStatementCommissionInfo.Response

        ''' <summary>
        ''' Async half of GetAgencyStatementCommissionInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyStatementCommissionInfo(ByVal request As GetAgencyStatementCommissionInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetAgencyStatementCommissionInfo.Response.
        ''' </summary>
        Function EndGetAgencyStatementCommissionInfo(ByVal e As IAsyncResult) As GetAgencyStatementCommissionInfo.Response

#End Region

#Region " GetBillingAccountRebalanceInfo "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetBillingAccountRebalanceInfo".
        ''' </summary>
        <OperationContract()>
        Function GetBillingAccountRebalanceInfo(ByVal request As GetBillingAccountRebalanceInfo.Request) As GetBillingAccountRebalanceInfo.Response

        ''' <summary>
        ''' Async half of GetBillingAccountRebalanceInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingAccountRebalanceInfo(ByVal request As GetBillingAccountRebalanceInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetBillingAccountRebalanceInfo(ByVal e As IAsyncResult) As GetBillingAccountRebalanceInfo.Response

#End Region

#Region " GetAccountBalance "

        ''' <summary>
        ''' GetAccountBalance and GetAccountInfo are separate operations with separate request
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function GetAccountBalance(ByVal request As GetAccountBalance.Request) As GetAccountBalance.Response

        ''' <summary>
        ''' Async half of GetAccountBalance.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAccountBalance(ByVal request As GetAccountBalance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetAccountBalance.Response.
        ''' </summary>
        Function EndGetAccountBalance(ByVal e As IAsyncResult) As GetAccountBalance.Response

#End Region

#Region " HasPolicyHadCashApplied "

        ''' <summary>
        ''' The answer is wrapped in HasPolicyHadCashApplied.Response rather than returned as a
        ''' Boolean.
        ''' </summary>
        <OperationContract()>
        Function HasPolicyHadCashApplied(ByVal request As HasPolicyHadCashApplied.Request) As HasPolicyHadCashApplied.Response

        ''' <summary>
        ''' Async half of HasPolicyHadCashApplied.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginHasPolicyHadCashApplied(ByVal request As HasPolicyHadCashApplied.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndHasPolicyHadCashApplied(ByVal e As IAsyncResult) As HasPolicyHadCashApplied.Response

#End Region

#Region " GetAccountInfo "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetAccountInfo".
        ''' </summary>
        <OperationContract()>
        Function GetAccountInfo(ByVal request As GetAccountInfo.Request) As GetAccountInfo.Response

        ''' <summary>
        ''' Async half of GetAccountInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAccountInfo(ByVal request As GetAccountInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetAccountInfo.Response.
        ''' </summary>
        Function EndGetAccountInfo(ByVal e As IAsyncResult) As GetAccountInfo.Response

#End Region

#Region " UpdateMultipleEFTAccounts "

        ''' <summary>
        ''' Uses "EFT" in capitals, while GetPolicyEftInfo uses "Eft". Operation names are
        ''' case-sensitive on the wire, so each must be called exactly as spelled. The whole batch
        ''' travels as one message.
        ''' </summary>
        <OperationContract()>
        Function UpdateMultipleEFTAccounts(ByVal request As UpdateMultipleEFTAccounts.Request) As UpdateMultipleEFTAccounts.Response

        ''' <summary>
        ''' Async half of UpdateMultipleEFTAccounts. It must keep the same capitals, or it will not
        ''' pair.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateMultipleEFTAccounts(ByVal request As UpdateMultipleEFTAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning UpdateMultipleEFTAccounts.Response.
        ''' </summary>
        Function EndUpdateMultipleEFTAccounts(ByVal e As IAsyncResult) As UpdateMultipleEFTAccounts.Response

#End Region

#Region " LoadBillingSummary "

        ''' <summary>
        ''' A separate operation from GetBillingSummary.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingSummary(ByVal request As LoadBillingSummary.Request) As LoadBillingSummary.Response

        ''' <summary>
        ''' Async half of LoadBillingSummary.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingSummary(ByVal request As LoadBillingSummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadBillingSummary(ByVal e As IAsyncResult) As LoadBillingSummary.Response

#End Region

#Region " UpdateBillingRefundOptionPerClient "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/UpdateBillingRefundOptionPerClient".
        ''' </summary>
        <OperationContract()>
        Function UpdateBillingRefundOptionPerClient(ByVal request As UpdateBillingRefundOptionPerClient.Request) As UpdateBillingRefundOptionPerClient.Response

        ''' <summary>
        ''' Async half of UpdateBillingRefundOptionPerClient.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateBillingRefundOptionPerClient(ByVal request As UpdateBillingRefundOptionPerClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning UpdateBillingRefundOptionPerClient.Response.
        ''' </summary>
        Function EndUpdateBillingRefundOptionPerClient(ByVal e As IAsyncResult) As UpdateBillingRefundOptionPerClient.Response

#End Region

#Region " UpdateCompanyCommissionAndPremiumInformation "

        ''' <summary>
        ''' Request-reply like the rest; the outcome comes back only in
        ''' UpdateCompanyCommissionAndPremiumInformation.Response.
        ''' </summary>
        <OperationContract()>
        Function UpdateCompanyCommissionAndPremiumInformation(ByVal request As UpdateCompanyCommissionAndPremiumInformation.Request) As UpdateCompanyCommissionAndPremiumInformation.Response

        ''' <summary>
        ''' Async half. Removing "Begin" gives exactly UpdateCompanyCommissionAndPremiumInformation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateCompanyCommissionAndPremiumInformation(ByVal request As UpdateCompanyCommissionAndPremiumInformation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndUpdateCompanyCommissionAndPremiumInformation(ByVal e As IAsyncResult) As UpdateCompanyCommissionAndPremiumInformation.Response

#End Region

#Region " ShowContinueWithoutPaymentLink "

        ''' <summary>
        ''' Returns a Response object rather than a flag, so the reply can carry more than one
        ''' value.
        ''' </summary>
        <OperationContract()>
        Function ShowContinueWithoutPaymentLink(ByVal request As ShowContinueWithoutPaymentLink.Request) As ShowContinueWithoutPaymentLink.Response

        ''' <summary>
        ''' Async half of ShowContinueWithoutPaymentLink.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginShowContinueWithoutPaymentLink(ByVal request As ShowContinueWithoutPaymentLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ShowContinueWithoutPaymentLink.Response.
        ''' </summary>
        Function EndShowContinueWithoutPaymentLink(ByVal e As IAsyncResult) As ShowContinueWithoutPaymentLink.Response

#End Region

#Region " GetRenewalOfferInfo "

        ''' <summary>
        ''' GetRenewalOfferInfo has an async form, while GetRenewalPayPlan further down is
        ''' synchronous only.
        ''' </summary>
        <OperationContract()>
        Function GetRenewalOfferInfo(ByVal request As GetRenewalOfferInfo.Request) As GetRenewalOfferInfo.Response

        ''' <summary>
        ''' Async half of GetRenewalOfferInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetRenewalOfferInfo(ByVal request As GetRenewalOfferInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetRenewalOfferInfo(ByVal e As IAsyncResult) As GetRenewalOfferInfo.Response

#End Region

#Region " GetAutomaticRefundCheckPayeeInfo "

        ''' <summary>
        ''' Distinct from GetCheckPayeeInfo, with its own action and request type.
        ''' </summary>
        <OperationContract()>
        Function GetAutomaticRefundCheckPayeeInfo(ByVal request As GetAutomaticRefundCheckPayeeInfo.Request) As GetAutomaticRefundCheckPayeeInfo.Response

        ''' <summary>
        ''' Async half of GetAutomaticRefundCheckPayeeInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAutomaticRefundCheckPayeeInfo(ByVal request As GetAutomaticRefundCheckPayeeInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetAutomaticRefundCheckPayeeInfo.Response.
        ''' </summary>
        Function EndGetAutomaticRefundCheckPayeeInfo(ByVal e As IAsyncResult) As GetAutomaticRefundCheckPayeeInfo.Response

#End Region

#Region " LoadWebUIData "

        ''' <summary>
        ''' "UI" is in capitals. "LoadWebUiData" would be the same name to VB but a different
        ''' operation on the wire.
        ''' </summary>
        <OperationContract()>
        Function LoadWebUIData(ByVal request As LoadWebUIData.Request) As LoadWebUIData.Response

        ''' <summary>
        ''' Async half of LoadWebUIData. It must keep the same casing to pair.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebUIData(ByVal request As LoadWebUIData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadWebUIData.Response.
        ''' </summary>
        Function EndLoadWebUIData(ByVal e As IAsyncResult) As LoadWebUIData.Response

#End Region

#Region " LoadWebUIAdjustments "

        ''' <summary>
        ''' A separate operation from LoadWebUIData, with its own request type.
        ''' </summary>
        <OperationContract()>
        Function LoadWebUIAdjustments(ByVal request As LoadWebUIAdjustments.Request) As LoadWebUIAdjustments.Response

        ''' <summary>
        ''' Async half of LoadWebUIAdjustments.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebUIAdjustments(ByVal request As LoadWebUIAdjustments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadWebUIAdjustments(ByVal e As IAsyncResult) As LoadWebUIAdjustments.Response

#End Region

#Region " GetBillingPreviewForDecoupledPolicy "

        ''' <summary>
        ''' Of the three decoupled-preview operations, this is the only one with a Begin/End form.
        ''' </summary>
        <OperationContract()>
        Function GetBillingPreviewForDecoupledPolicy(ByVal request As GetBillingPreviewForDecoupledPolicy.Request) As GetBillingPreviewForDecoupledPolicy.Response

        ''' <summary>
        ''' Async half of GetBillingPreviewForDecoupledPolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingPreviewForDecoupledPolicy(ByVal request As GetBillingPreviewForDecoupledPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetBillingPreviewForDecoupledPolicy.Response.
        ''' </summary>
        Function EndGetBillingPreviewForDecoupledPolicy(ByVal e As IAsyncResult) As GetBillingPreviewForDecoupledPolicy.Response

#End Region

#Region " AmountToReinstate "

        ''' <summary>
        ''' ByVal is left out here. VB passes by value by default, so the contract is the same as
        ''' for the operations declared with ByVal.
        ''' </summary>
        <OperationContract()>
        Function AmountToReinstate(request As AmountToReinstate.Request) As AmountToReinstate.Response

        ''' <summary>
        ''' Pairs with AmountToReinstate through the "Begin" prefix. Omitting ByVal changes nothing
        ''' in the pairing or the message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAmountToReinstate(request As AmountToReinstate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by the name "End" plus AmountToReinstate; renaming either half alone breaks the
        ''' pair.
        ''' </summary>
        Function EndAmountToReinstate(e As IAsyncResult) As AmountToReinstate.Response

#End Region

#Region " GetFinalizePaymentInformation "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetFinalizePaymentInformation".
        ''' </summary>
        <OperationContract()>
        Function GetFinalizePaymentInformation(ByVal request As GetFinalizePaymentInformation.Request) As GetFinalizePaymentInformation.Response

        ''' <summary>
        ''' Async half of GetFinalizePaymentInformation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFinalizePaymentInformation(ByVal request As GetFinalizePaymentInformation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetFinalizePaymentInformation(ByVal e As IAsyncResult) As GetFinalizePaymentInformation.Response

#End Region

#Region " ImportFile "

        ''' <summary>
        ''' The file content travels inside ImportFile.Request and is serialized with the rest of
        ''' the message by the DataContractSerializer.
        ''' </summary>
        <OperationContract()>
        Function ImportFile(ByVal request As ImportFile.Request) As ImportFile.Response

        ''' <summary>
        ''' Async half of ImportFile. The file still goes in one request message, so the binding's
        ''' size quota applies to both forms alike.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportFile(ByVal request As ImportFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ImportFile.Response.
        ''' </summary>
        Function EndImportFile(ByVal e As IAsyncResult) As ImportFile.Response

#End Region

#Region " ValidateApplyCash "

        ''' <summary>
        ''' A separate operation from ApplyCash, with its own action, so it can change without
        ''' affecting ApplyCash callers.
        ''' </summary>
        <OperationContract()>
        Function ValidateApplyCash(ByVal request As ValidateApplyCash.Request) As ValidateApplyCash.Response

        ''' <summary>
        ''' Async half of ValidateApplyCash. It pairs only with EndValidateApplyCash, never with
        ''' EndApplyCash.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateApplyCash(ByVal request As ValidateApplyCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ValidateApplyCash.Response.
        ''' </summary>
        Function EndValidateApplyCash(ByVal e As IAsyncResult) As ValidateApplyCash.Response

#End Region

#Region " GetBillingFutures "

        ''' <summary>
        ''' GetBillingFutures and GetBillingAccountFutureInfo are separate operations with separate
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function GetBillingFutures(ByVal request As GetBillingFutures.Request) As GetBillingFutures.Response

        ''' <summary>
        ''' Async half of GetBillingFutures.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingFutures(ByVal request As GetBillingFutures.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetBillingFutures(ByVal e As IAsyncResult) As GetBillingFutures.Response

#End Region

#Region " LoadAllBillingPayPlanRenewalGroups "

        ''' <summary>
        ''' Differs from LoadBillingPayPlanRenewalGroup by "All" and the plural, and is a separate
        ''' operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBillingPayPlanRenewalGroups(ByVal request As LoadAllBillingPayPlanRenewalGroups.Request) As LoadAllBillingPayPlanRenewalGroups.Response

        ''' <summary>
        ''' Async half of LoadAllBillingPayPlanRenewalGroups.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBillingPayPlanRenewalGroups(ByVal request As LoadAllBillingPayPlanRenewalGroups.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadAllBillingPayPlanRenewalGroups.Response.
        ''' </summary>
        Function EndLoadAllBillingPayPlanRenewalGroups(ByVal e As IAsyncResult) As LoadAllBillingPayPlanRenewalGroups.Response

#End Region

#Region " LoadBillingPayPlanRenewalGroup "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/LoadBillingPayPlanRenewalGroup".
        ''' </summary>
        <OperationContract()>
        Function LoadBillingPayPlanRenewalGroup(ByVal request As LoadBillingPayPlanRenewalGroup.Request) As LoadBillingPayPlanRenewalGroup.Response

        ''' <summary>
        ''' Async half of LoadBillingPayPlanRenewalGroup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingPayPlanRenewalGroup(ByVal request As LoadBillingPayPlanRenewalGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadBillingPayPlanRenewalGroup(ByVal e As IAsyncResult) As LoadBillingPayPlanRenewalGroup.Response

#End Region

#Region " LoadPayPlansInGroup "

        ''' <summary>
        ''' A separate operation from the renewal-group loads above, with its own request type.
        ''' </summary>
        <OperationContract()>
        Function LoadPayPlansInGroup(ByVal request As LoadPayPlansInGroup.Request) As LoadPayPlansInGroup.Response

        ''' <summary>
        ''' Async half of LoadPayPlansInGroup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayPlansInGroup(ByVal request As LoadPayPlansInGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadPayPlansInGroup.Response.
        ''' </summary>
        Function EndLoadPayPlansInGroup(ByVal e As IAsyncResult) As LoadPayPlansInGroup.Response

#End Region

#Region " DeleteBillingPayPlanRenewalGroup "

        ''' <summary>
        ''' DeleteBillingPayPlanRenewalGroup and SaveBillingPayPlanRenewalGroupInfo are independent
        ''' calls with no order enforced by the contract.
        ''' </summary>
        <OperationContract()>
        Function DeleteBillingPayPlanRenewalGroup(ByVal request As DeleteBillingPayPlanRenewalGroup.Request) As DeleteBillingPayPlanRenewalGroup.Response

        ''' <summary>
        ''' Async half of DeleteBillingPayPlanRenewalGroup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBillingPayPlanRenewalGroup(ByVal request As DeleteBillingPayPlanRenewalGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndDeleteBillingPayPlanRenewalGroup(ByVal e As IAsyncResult) As DeleteBillingPayPlanRenewalGroup.Response

#End Region

#Region " SaveBillingPayPlanRenewalGroupInfo "

        ''' <summary>
        ''' The operation name ends in "Info", unlike LoadBillingPayPlanRenewalGroup, and must be
        ''' called exactly as spelled.
        ''' </summary>
        <OperationContract()>
        Function SaveBillingPayPlanRenewalGroupInfo(ByVal request As SaveBillingPayPlanRenewalGroupInfo.Request) As SaveBillingPayPlanRenewalGroupInfo.Response

        ''' <summary>
        ''' Async half of SaveBillingPayPlanRenewalGroupInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillingPayPlanRenewalGroupInfo(ByVal request As SaveBillingPayPlanRenewalGroupInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveBillingPayPlanRenewalGroupInfo.Response.
        ''' </summary>
        Function EndSaveBillingPayPlanRenewalGroupInfo(ByVal e As IAsyncResult) As SaveBillingPayPlanRenewalGroupInfo.Response

#End Region

#Region " LoadAllBillingPayPlanRenewalGroupLinks "

        ''' <summary>
        ''' Default action:
        ''' "&lt;namespace&gt;/IBillingService/LoadAllBillingPayPlanRenewalGroupLinks".
        ''' </summary>
        <OperationContract()>
        Function LoadAllBillingPayPlanRenewalGroupLinks(ByVal request As LoadAllBillingPayPlanRenewalGroupLinks.Request) As LoadAllBillingPayPlanRenewalGroupLinks.Response

        ''' <summary>
        ''' Async half of LoadAllBillingPayPlanRenewalGroupLinks.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBillingPayPlanRenewalGroupLinks(ByVal request As LoadAllBillingPayPlanRenewalGroupLinks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadAllBillingPayPlanRenewalGroupLinks(ByVal e As IAsyncResult) As LoadAllBillingPayPlanRenewalGroupLinks.Response

#End Region

#Region " ValidateBillingAccountLinkAtSubmit "

        ''' <summary>
        ''' Nothing in the contract requires calling this before LinkPolicyToBillingAccount. Each is
        ''' its own request-reply.
        ''' </summary>
        <OperationContract()>
        Function ValidateBillingAccountLinkAtSubmit(ByVal request As ValidateBillingAccountLinkAtSubmit.Request) As ValidateBillingAccountLinkAtSubmit.Response

        ''' <summary>
        ''' Async half of ValidateBillingAccountLinkAtSubmit.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateBillingAccountLinkAtSubmit(ByVal request As ValidateBillingAccountLinkAtSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning ValidateBillingAccountLinkAtSubmit.Response.
        ''' </summary>
        Function EndValidateBillingAccountLinkAtSubmit(ByVal e As IAsyncResult) As ValidateBillingAccountLinkAtSubmit.Response

#End Region

#Region " LinkPolicyToBillingAccount "

        ''' <summary>
        ''' Has an async form, while UnlinkPolicyFromBillingAccount is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LinkPolicyToBillingAccount(ByVal request As LinkPolicyToBillingAccount.Request) As LinkPolicyToBillingAccount.Response

        ''' <summary>
        ''' Async half of LinkPolicyToBillingAccount.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLinkPolicyToBillingAccount(ByVal request As LinkPolicyToBillingAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLinkPolicyToBillingAccount(ByVal e As IAsyncResult) As LinkPolicyToBillingAccount.Response

#End Region

#Region " GetTransTypeOfMinimumImageNum "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetTransTypeOfMinimumImageNum". The
        ''' mixed casing is part of the name.
        ''' </summary>
        <OperationContract()>
        Function GetTransTypeOfMinimumImageNum(ByVal request As GetTransTypeOfMinimumImageNum.Request) As GetTransTypeOfMinimumImageNum.Response

        ''' <summary>
        ''' Async half of GetTransTypeOfMinimumImageNum.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetTransTypeOfMinimumImageNum(ByVal request As GetTransTypeOfMinimumImageNum.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetTransTypeOfMinimumImageNum.Response.
        ''' </summary>
        Function EndGetTransTypeOfMinimumImageNum(ByVal e As IAsyncResult) As GetTransTypeOfMinimumImageNum.Response

#End Region

#Region " GetBillingPayPlansLinkedToAgency "

        ''' <summary>
        ''' GetBillingPayPlansLinkedToAgency and GetBillingPayPlansForPolicy are separate operations
        ''' with separate request types.
        ''' </summary>
        <OperationContract()>
        Function GetBillingPayPlansLinkedToAgency(ByVal request As GetBillingPayPlansLinkedToAgency.Request) As GetBillingPayPlansLinkedToAgency.Response

        ''' <summary>
        ''' Async half of GetBillingPayPlansLinkedToAgency.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingPayPlansLinkedToAgency(ByVal request As GetBillingPayPlansLinkedToAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetBillingPayPlansLinkedToAgency(ByVal e As IAsyncResult) As GetBillingPayPlansLinkedToAgency.Response

#End Region

#Region " GetBillingPayPlansForPolicy "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/GetBillingPayPlansForPolicy".
        ''' </summary>
        <OperationContract()>
        Function GetBillingPayPlansForPolicy(ByVal request As GetBillingPayPlansForPolicy.Request) As GetBillingPayPlansForPolicy.Response

        ''' <summary>
        ''' Async half of GetBillingPayPlansForPolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingPayPlansForPolicy(ByVal request As GetBillingPayPlansForPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetBillingPayPlansForPolicy.Response.
        ''' </summary>
        Function EndGetBillingPayPlansForPolicy(ByVal e As IAsyncResult) As GetBillingPayPlansForPolicy.Response

#End Region

#Region " GetTotalAmountBilled "
        ''' <summary>
        ''' The method name, not the message type, sets the operation name. This operation is
        ''' "GetTotalAmountBilled" on the wire, while its types come from TotalAmountBilled. An
        ''' async form would have to be named BeginGetTotalAmountBilled and EndGetTotalAmountBilled
        ''' to pair with it.
        ''' </summary>
        <OperationContract()>
        Function GetTotalAmountBilled(ByVal request As TotalAmountBilled.Request) As TotalAmountBilled.Response

#End Region

#Region " SaveNoticeDates "
        ''' <summary>
        ''' Async-capable again, unlike GetTotalAmountBilled above it.
        ''' </summary>
        <OperationContract()>
        Function SaveNoticeDates(ByVal request As SaveNoticeDates.Request) As SaveNoticeDates.Response

        ''' <summary>
        ''' Async half of SaveNoticeDates. Removing "Begin" gives exactly SaveNoticeDates.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveNoticeDates(ByVal request As SaveNoticeDates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveNoticeDates.Response.
        ''' </summary>
        Function EndSaveNoticeDates(ByVal e As IAsyncResult) As SaveNoticeDates.Response

#End Region

#Region " LoadPaymentsByDate "

        ''' <summary>
        ''' Default action: "&lt;namespace&gt;/IBillingService/LoadPaymentsByDate".
        ''' </summary>
        <OperationContract()>
        Function LoadPaymentsByDate(ByVal request As LoadPaymentsByDate.Request) As LoadPaymentsByDate.Response

        ''' <summary>
        ''' Async half of LoadPaymentsByDate.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPaymentsByDate(ByVal request As LoadPaymentsByDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndLoadPaymentsByDate(ByVal e As IAsyncResult) As LoadPaymentsByDate.Response

#End Region

#Region " ConversionBillingBalance"

        ''' <summary>
        ''' Has no Begin/End form, so an APM client built from this interface can only call it
        ''' synchronously. Adding the pair later keeps the wire format, because both forms share one
        ''' action.
        ''' </summary>
        <OperationContract()>
        Function ConversionBillingBalance(ByVal request As ConversionBillingBalance.Request) As ConversionBillingBalance.Response

#End Region

#Region " GetInstallmentsForPolicy "

        ''' <summary>
        ''' Synchronous only. A matching BeginGetInstallmentsForPolicy would need the same request
        ''' type to pair with it.
        ''' </summary>
        <OperationContract()>
        Function GetInstallmentsForPolicy(ByVal request As GetInstallmentsForPolicy.Request) As GetInstallmentsForPolicy.Response

#End Region

#Region " ConversionSaveBillingInstallments "

        ''' <summary>
        ''' Synchronous only. The request name differs from ConversionBillingBalance, and each is
        ''' its own operation.
        ''' </summary>
        <OperationContract()>
        Function ConversionSaveBillingInstallments(ByVal request As ConversionSaveBillingInstallments.Request) As ConversionSaveBillingInstallments.Response

#End Region

#Region " GetBillingPreviewForDecoupledEndorsement "

        ''' <summary>
        ''' ByVal omitted with no effect. Synchronous only, like the other decoupled previews except
        ''' GetBillingPreviewForDecoupledPolicy, which has an async form.
        ''' </summary>
        <OperationContract()>
        Function GetBillingPreviewForDecoupledEndorsement(request As GetBillingPreviewForDecoupledEndorsement.Request) As GetBillingPreviewForDecoupledEndorsement.Response
#End Region

#Region " GetBillingPreviewForDecoupledCancellation "

        ''' <summary>
        ''' Synchronous only; the parameter name "request" still sets the body element, as in the
        ''' other operations.
        ''' </summary>
        <OperationContract()>
        Function GetBillingPreviewForDecoupledCancellation(request As GetBillingPreviewForDecoupledCancellation.Request) As GetBillingPreviewForDecoupledCancellation.Response
#End Region

#Region " GetRenewalPayPlan "

        ''' <summary>
        ''' Synchronous only.
        ''' </summary>
        <OperationContract()>
        Function GetRenewalPayPlan(request As GetRenewalPayPlan.Request) As GetRenewalPayPlan.Response
#End Region

#Region " UnlinkPolicyFromBillingAccount "

        ''' <summary>
        ''' Synchronous only. It is the counterpart of LinkPolicyToBillingAccount, but the two are
        ''' independent operations with their own actions.
        ''' </summary>
        <OperationContract()>
        Function UnlinkPolicyFromBillingAccount(request As UnlinkPolicyFromBillingAccount.Request) As UnlinkPolicyFromBillingAccount.Response
#End Region

#Region " GetBillingAccountId "

        ''' <summary>
        ''' Async-capable, unlike the synchronous-only operations just above.
        ''' </summary>
        <OperationContract()>
        Function GetBillingAccountId(ByVal request As GetBillingAccountId.Request) As GetBillingAccountId.Response

        ''' <summary>
        ''' Maps to GetBillingAccountId; its request type must match the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBillingAccountId(ByVal request As GetBillingAccountId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Completes BeginGetBillingAccountId and returns GetBillingAccountId.Response. It is
        ''' separate from the LoadBillingAccountById pair.
        ''' </summary>
        Function EndGetBillingAccountId(ByVal e As IAsyncResult) As GetBillingAccountId.Response

#End Region

#Region " UpdateExternalDepositDate "

        ''' <summary>
        ''' Synchronous only.
        ''' </summary>
        <OperationContract()>
        Function UpdateExternalDepositDate(ByVal request As UpdateExternalDepositDate.Request) As UpdateExternalDepositDate.Response

#End Region

#Region " TriggerPrint "

        ''' <summary>
        ''' Synchronous and request-reply, so the caller waits for TriggerPrint.Response before
        ''' continuing.
        ''' </summary>
        <OperationContract()>
        Function TriggerPrint(ByVal request As TriggerPrint.Request) As TriggerPrint.Response

#End Region

#Region " CalculateMinMaxPaymentAmounts "

        ''' <summary>
        ''' The parameter name "request" must stay as is, since it names the body element for this
        ''' operation.
        ''' </summary>
        <OperationContract()>
        Function CalculateMinMaxPaymentAmounts(ByVal request As CalculateMinMaxPaymentAmounts.Request) As CalculateMinMaxPaymentAmounts.Response

        ''' <summary>
        ''' Async form of CalculateMinMaxPaymentAmounts on the same action.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCalculateMinMaxPaymentAmounts(ByVal request As CalculateMinMaxPaymentAmounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning CalculateMinMaxPaymentAmounts.Response. It has no attribute and is
        ''' found by name.
        ''' </summary>
        Function EndCalculateMinMaxPaymentAmounts(ByVal e As IAsyncResult) As CalculateMinMaxPaymentAmounts.Response

#End Region

#Region " GetGroupedAccountBillInstallmentInfo "

        ''' <summary>
        ''' Default action:
        ''' "&lt;namespace&gt;/IBillingService/GetGroupedAccountBillInstallmentInfo".
        ''' </summary>
        <OperationContract()>
        Function GetGroupedAccountBillInstallmentInfo(ByVal request As GetGroupedAccountBillInstallmentInfo.Request) As GetGroupedAccountBillInstallmentInfo.Response

        ''' <summary>
        ''' Async half of GetGroupedAccountBillInstallmentInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetGroupedAccountBillInstallmentInfo(ByVal request As GetGroupedAccountBillInstallmentInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half, matched by name.
        ''' </summary>
        Function EndGetGroupedAccountBillInstallmentInfo(ByVal e As IAsyncResult) As GetGroupedAccountBillInstallmentInfo.Response

#End Region

#Region " GetPaymentProcessorInterfaceConfigByPolicy "

        ''' <summary>
        ''' Synchronous only, as are the other two payment processor Get operations that follow.
        ''' </summary>
        <OperationContract()>
        Function GetPaymentProcessorInterfaceConfigByPolicy(request As GetPaymentProcessorInterfaceConfigByPolicy.Request) As GetPaymentProcessorInterfaceConfigByPolicy.Response

#End Region

#Region " GetPaymentProcessorAuthorizationMessage "

        ''' <summary>
        ''' Synchronous only, so an APM client built from this interface can call it only by
        ''' blocking. ByVal is omitted here with no effect.
        ''' </summary>
        <OperationContract()>
        Function GetPaymentProcessorAuthorizationMessage(request As GetPaymentProcessorAuthorizationMessage.Request) As GetPaymentProcessorAuthorizationMessage.Response

#End Region

#Region " GetPaymentProcessorHostedPageSession "

        ''' <summary>
        ''' Synchronous only; the session comes back only in the Response.
        ''' </summary>
        <OperationContract()>
        Function GetPaymentProcessorHostedPageSession(request As GetPaymentProcessorHostedPageSession.Request) As GetPaymentProcessorHostedPageSession.Response

#End Region

#Region " LoadPaymentProcessorEventAudits "

        ''' <summary>
        ''' ByVal omitted with no effect on the contract. Unlike the three operations above, this
        ''' one has an async form.
        ''' </summary>
        <OperationContract()>
        Function LoadPaymentProcessorEventAudits(request As LoadPaymentProcessorEventAudits.Request) As LoadPaymentProcessorEventAudits.Response

        ''' <summary>
        ''' Pairs with LoadPaymentProcessorEventAudits by dropping "Begin"; the request type must
        ''' match.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPaymentProcessorEventAudits(request As LoadPaymentProcessorEventAudits.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name only; it must be renamed together with its Begin half.
        ''' </summary>
        Function EndLoadPaymentProcessorEventAudits(e As IAsyncResult) As LoadPaymentProcessorEventAudits.Response

#End Region

#Region " LoadAgencyEFTPaymentRecords "

        ''' <summary>
        ''' ByVal is omitted, as VB passes by value by default. The name uses "EFT" in capitals,
        ''' which must match exactly on the wire.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyEFTPaymentRecords(request As LoadAgencyEFTPaymentRecords.Request) As LoadAgencyEFTPaymentRecords.Response

        ''' <summary>
        ''' Async half of LoadAgencyEFTPaymentRecords. It must keep the same "EFT" casing to pair.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyEFTPaymentRecords(request As LoadAgencyEFTPaymentRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning LoadAgencyEFTPaymentRecords.Response.
        ''' </summary>
        Function EndLoadAgencyEFTPaymentRecords(e As IAsyncResult) As LoadAgencyEFTPaymentRecords.Response

#End Region

#Region " SaveAgencyEFTResweep "

        ''' <summary>
        ''' Async-capable. The request and response types must stay identical between the
        ''' synchronous and Begin/End forms.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyEFTResweep(request As SaveAgencyEFTResweep.Request) As SaveAgencyEFTResweep.Response

        ''' <summary>
        ''' Async half of SaveAgencyEFTResweep. Removing "Begin" gives the exact synchronous name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyEFTResweep(request As SaveAgencyEFTResweep.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning SaveAgencyEFTResweep.Response.
        ''' </summary>
        Function EndSaveAgencyEFTResweep(e As IAsyncResult) As SaveAgencyEFTResweep.Response

#End Region

#Region " GetFeesOnPolicy "

        ''' <summary>
        ''' Last operation in the contract. The order of declaration has no effect on actions or
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function GetFeesOnPolicy(request As GetFeesOnPolicy.Request) As GetFeesOnPolicy.Response

        ''' <summary>
        ''' Async half of GetFeesOnPolicy. The callback and [object] arguments stay out of the
        ''' message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFeesOnPolicy(request As GetFeesOnPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End half returning GetFeesOnPolicy.Response, found by "End" plus the operation name.
        ''' </summary>
        Function EndGetFeesOnPolicy(e As IAsyncResult) As GetFeesOnPolicy.Response

#End Region

    End Interface

End Namespace
