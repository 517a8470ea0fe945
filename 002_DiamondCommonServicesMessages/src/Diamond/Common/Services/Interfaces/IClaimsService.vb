Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' The ClaimsService contract: the operations that ClaimsServiceProxy implements. An operation with a
    ''' Begin and an End method is also offered in the asynchronous form.
    ''' </summary>
    <DataContractFormat()>
    <ServiceContract()>
    Public Interface IClaimsService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()>
        Function AddClaimAppraisalCCCEvent(ByVal request As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Request) As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Response

        ''' <summary>
        ''' AddClaimControlAircraftAppraisalsWorkflow is also offered in Begin/End form below. WCF
        ''' strips the Begin prefix, so both forms share the operation name
        ''' AddClaimControlAircraftAppraisalsWorkflow. They are one operation on the wire, and a
        ''' caller may use either form against the same endpoint.
        ''' </summary>
        <OperationContract()>
        Function AddClaimControlAircraftAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddClaimControlAircraftAppraisalsWorkflow.Request) As Messages.ClaimsService.AddClaimControlAircraftAppraisalsWorkflow.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once instead of blocking. The AsyncCallback runs when the
        ''' reply has arrived, and the [object] argument comes back unchanged as
        ''' IAsyncResult.AsyncState. The brackets only escape the keyword used as the parameter
        ''' name. AsyncPattern:=True makes WCF require an End method named after the same suffix.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddClaimControlAircraftAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddClaimControlAircraftAppraisalsWorkflow.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Carries no OperationContract by design: WCF finds the End half by its name, End plus the
        ''' suffix of the Begin method. Pass it the IAsyncResult from
        ''' BeginAddClaimControlAircraftAppraisalsWorkflow. It blocks if the call has not finished
        ''' yet. It yields the same Response the synchronous form returns, or throws the error the
        ''' call ended with.
        ''' </summary>
        Function EndAddClaimControlAircraftAppraisalsWorkflow(ByVal e As IAsyncResult) As Messages.ClaimsService.AddClaimControlAircraftAppraisalsWorkflow.Response

        ''' <summary>
        ''' The airport member of the workflow pair that starts above. It follows the same rule: one
        ''' Request in, one Response out, with a matching Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function AddClaimControlAirportAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddClaimControlAirportAppraisalsWorkflow.Request) As Messages.ClaimsService.AddClaimControlAirportAppraisalsWorkflow.Response

        ''' <summary>
        ''' Removing or renaming EndAddClaimControlAirportAppraisalsWorkflow while this attribute
        ''' stays makes WCF reject the whole contract when it builds the contract description. No
        ''' single operation fails on its own; every operation of the contract becomes unusable.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddClaimControlAirportAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddClaimControlAirportAppraisalsWorkflow.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddClaimControlAirportAppraisalsWorkflow(ByVal e As IAsyncResult) As Messages.ClaimsService.AddClaimControlAirportAppraisalsWorkflow.Response

        ''' <summary>
        ''' This contract declares no Begin/End form for this operation, so the call always blocks
        ''' the calling thread until the Response arrives.
        ''' </summary>
        <OperationContract()>
        Function AddClaimReservesToBalance(ByVal request As Messages.ClaimsService.AddClaimReservesToBalance.Request) As Messages.ClaimsService.AddClaimReservesToBalance.Response

        ''' <summary>
        ''' The parameter type fixes which data contract is serialized. The Request and Response
        ''' here are the AddCoverageIssues types, the same ones the Begin and End methods below use.
        ''' </summary>
        <OperationContract()>
        Function AddCoverageIssues(ByVal request As Messages.ClaimsService.AddCoverageIssues.Request) As Messages.ClaimsService.AddCoverageIssues.Response

        ''' <summary>
        ''' Begin and End must name exactly the Request and Response types of the synchronous
        ''' AddCoverageIssues. Otherwise WCF sees two different message shapes under one operation
        ''' name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddCoverageIssues(ByVal request As Messages.ClaimsService.AddCoverageIssues.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddCoverageIssues(ByVal e As IAsyncResult) As Messages.ClaimsService.AddCoverageIssues.Response

        ''' <summary>
        ''' The loss-notice counterpart of the claim-control aircraft workflow above. It has its own
        ''' Request and Response types, so the two operations cannot be swapped by passing one
        ''' request type to the other.
        ''' </summary>
        <OperationContract()>
        Function AddLossNoticeAircraftAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddLossNoticeAircraftAppraisalsWorkflow.Request) As Messages.ClaimsService.AddLossNoticeAircraftAppraisalsWorkflow.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAddLossNoticeAircraftAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddLossNoticeAircraftAppraisalsWorkflow.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddLossNoticeAircraftAppraisalsWorkflow(ByVal e As IAsyncResult) As Messages.ClaimsService.AddLossNoticeAircraftAppraisalsWorkflow.Response

        ''' <summary>
        ''' Same shape as the aircraft loss-notice operation above, with its own Begin/End pair
        ''' following.
        ''' </summary>
        <OperationContract()>
        Function AddLossNoticeAirportAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddLossNoticeAirportAppraisalsWorkflow.Request) As Messages.ClaimsService.AddLossNoticeAirportAppraisalsWorkflow.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAddLossNoticeAirportAppraisalsWorkflow(ByVal request As Messages.ClaimsService.AddLossNoticeAirportAppraisalsWorkflow.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddLossNoticeAirportAppraisalsWorkflow(ByVal e As IAsyncResult) As Messages.ClaimsService.AddLossNoticeAirportAppraisalsWorkflow.Response

        ''' <summary>
        ''' The synchronous entry point. The Begin/End pair below reaches the same AddPayeeName
        ''' operation without tying up the caller's thread.
        ''' </summary>
        <OperationContract()>
        Function AddPayeeName(ByVal request As Messages.ClaimsService.AddPayeeName.Request) As Messages.ClaimsService.AddPayeeName.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAddPayeeName(ByVal request As Messages.ClaimsService.AddPayeeName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddPayeeName(ByVal e As IAsyncResult) As Messages.ClaimsService.AddPayeeName.Response

        ''' <summary>
        ''' Each Response type is specific to its operation. Code that handles AddReserves results
        ''' cannot take the response of AddClaimReservesToBalance, even though the names are close.
        ''' </summary>
        <OperationContract()>
        Function AddReserves(ByVal request As Messages.ClaimsService.AddReserves.Request) As Messages.ClaimsService.AddReserves.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAddReserves(ByVal request As Messages.ClaimsService.AddReserves.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAddReserves(ByVal e As IAsyncResult) As Messages.ClaimsService.AddReserves.Response

        ''' <summary>
        ''' Offered synchronously only, like the neighbouring AdjustSplitTransactionDeductibles and
        ''' ApproveTransaction.
        ''' </summary>
        <OperationContract()>
        Function AdjustSplitTransactionAmount(ByVal request As Messages.ClaimsService.AdjustSplitTransactionAmount.Request) As Messages.ClaimsService.AdjustSplitTransactionAmount.Response

        <OperationContract()>
        Function AdjustSplitTransactionDeductibles(ByVal request As Messages.ClaimsService.AdjustSplitTransactionDeductibles.Request) As Messages.ClaimsService.AdjustSplitTransactionDeductibles.Response

        <OperationContract()>
        Function ApproveTransaction(ByVal request As Messages.ClaimsService.ApproveTransaction.Request) As Messages.ClaimsService.ApproveTransaction.Response

        ''' <summary>
        ''' The Begin/End pair below lets a caller start this operation and collect its Response
        ''' later through the same IAsyncResult.
        ''' </summary>
        <OperationContract()>
        Function AssignClaimsToCatastrophes(ByVal request As Messages.ClaimsService.AssignClaimsToCatastrophes.Request) As Messages.ClaimsService.AssignClaimsToCatastrophes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAssignClaimsToCatastrophes(ByVal request As Messages.ClaimsService.AssignClaimsToCatastrophes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin call, with the IAsyncResult that Begin returned. Passing a result
        ''' from a different Begin method of this contract is not a valid pairing under the
        ''' asynchronous pattern.
        ''' </summary>
        Function EndAssignClaimsToCatastrophes(ByVal e As IAsyncResult) As Messages.ClaimsService.AssignClaimsToCatastrophes.Response

        ''' <summary>
        ''' Starts the BifurcateClaim group. Its synchronous and asynchronous forms share the
        ''' BifurcateClaim Request and Response types.
        ''' </summary>
        <OperationContract()>
        Function BifurcateClaim(ByVal request As Messages.ClaimsService.BifurcateClaim.Request) As Messages.ClaimsService.BifurcateClaim.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginBifurcateClaim(ByVal request As Messages.ClaimsService.BifurcateClaim.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndBifurcateClaim(ByVal e As IAsyncResult) As Messages.ClaimsService.BifurcateClaim.Response

        ''' <summary>
        ''' Paired below with BeginBulkTransferClaims/EndBulkTransferClaims. The feature-level
        ''' sibling that follows has the same layout.
        ''' </summary>
        <OperationContract()>
        Function BulkTransferClaims(ByVal request As Messages.ClaimsService.BulkTransferClaims.Request) As Messages.ClaimsService.BulkTransferClaims.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginBulkTransferClaims(ByVal request As Messages.ClaimsService.BulkTransferClaims.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndBulkTransferClaims(ByVal e As IAsyncResult) As Messages.ClaimsService.BulkTransferClaims.Response

        <OperationContract()>
        Function BulkTransferFeatures(ByVal request As Messages.ClaimsService.BulkTransferFeatures.Request) As Messages.ClaimsService.BulkTransferFeatures.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginBulkTransferFeatures(ByVal request As Messages.ClaimsService.BulkTransferFeatures.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndBulkTransferFeatures(ByVal e As IAsyncResult) As Messages.ClaimsService.BulkTransferFeatures.Response

        ''' <summary>
        ''' Returns the CalculateDeductibles Response. The same result is reached through
        ''' EndCalculateDeductibles when the asynchronous form is used.
        ''' </summary>
        <OperationContract()>
        Function CalculateDeductibles(ByVal request As Messages.ClaimsService.CalculateDeductibles.Request) As Messages.ClaimsService.CalculateDeductibles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCalculateDeductibles(ByVal request As Messages.ClaimsService.CalculateDeductibles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCalculateDeductibles(ByVal e As IAsyncResult) As Messages.ClaimsService.CalculateDeductibles.Response

        ''' <summary>
        ''' Synchronous only. ChangeLossDate, which comes next, is the one of these two with an
        ''' asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function ChangeCloseIssueType(ByVal request As Messages.ClaimsService.ChangeCloseIssueType.Request) As Messages.ClaimsService.ChangeCloseIssueType.Response

        ''' <summary>
        ''' A change to the Request type of ChangeLossDate changes both forms at once, because Begin
        ''' and End reuse these message types.
        ''' </summary>
        <OperationContract()>
        Function ChangeLossDate(ByVal request As Messages.ClaimsService.ChangeLossDate.Request) As Messages.ClaimsService.ChangeLossDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginChangeLossDate(ByVal request As Messages.ClaimsService.ChangeLossDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndChangeLossDate(ByVal e As IAsyncResult) As Messages.ClaimsService.ChangeLossDate.Response

        ''' <summary>
        ''' No asynchronous form is declared here. Callers get ChangeScheduledPaymentCycleStatus
        ''' only as a blocking call.
        ''' </summary>
        <OperationContract()>
        Function ChangeScheduledPaymentCycleStatus(ByVal request As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Request) As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Response

        ''' <summary>
        ''' The casing "Checkfor" is part of the operation name. WCF builds the operation name and
        ''' the default Action from the method name, so changing the casing of the method changes
        ''' what goes over the wire.
        ''' </summary>
        <OperationContract()>
        Function CheckforDeductWaived(ByVal request As Messages.ClaimsService.CheckforDeductWaived.Request) As Messages.ClaimsService.CheckforDeductWaived.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckforDeductWaived(ByVal request As Messages.ClaimsService.CheckforDeductWaived.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCheckforDeductWaived(ByVal e As IAsyncResult) As Messages.ClaimsService.CheckforDeductWaived.Response

        ''' <summary>
        ''' Also spelled "Checkfor"; its End method below must repeat that exact suffix to be
        ''' recognised as the partner of the Begin method.
        ''' </summary>
        <OperationContract()>
        Function CheckforSameDeductibleApplied(ByVal request As Messages.ClaimsService.CheckforSameDeductibleApplied.Request) As Messages.ClaimsService.CheckforSameDeductibleApplied.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckforSameDeductibleApplied(ByVal request As Messages.ClaimsService.CheckforSameDeductibleApplied.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCheckforSameDeductibleApplied(ByVal e As IAsyncResult) As Messages.ClaimsService.CheckforSameDeductibleApplied.Response

        ''' <summary>
        ''' This operation and the four that follow it are offered synchronously only.
        ''' </summary>
        <OperationContract()>
        Function CheckStopPayment(ByVal request As Messages.ClaimsService.CheckStopPayment.Request) As Messages.ClaimsService.CheckStopPayment.Response

        <OperationContract()>
        Function ClaimIsRecordOnly(ByVal request As Messages.ClaimsService.ClaimIsRecordOnly.Request) As Messages.ClaimsService.ClaimIsRecordOnly.Response

        <OperationContract()>
        Function ClaimNegotiationGenerateDiary(ByVal request As Messages.ClaimsService.ClaimNegotiationGenerateDiary.Request) As Messages.ClaimsService.ClaimNegotiationGenerateDiary.Response

        <OperationContract()>
        Function ClaimNegotiationValidation(ByVal request As Messages.ClaimsService.ClaimNegotiationValidation.Request) As Messages.ClaimsService.ClaimNegotiationValidation.Response

        <OperationContract()>
        Function ClaimPIPNegotiationValid(ByVal request As Messages.ClaimsService.ClaimPIPNegotiationValid.Request) As Messages.ClaimsService.ClaimPIPNegotiationValid.Response

        ''' <summary>
        ''' Lookup by agency, paired with Begin/End below. The Request carries whatever criteria the
        ''' message type defines.
        ''' </summary>
        <OperationContract()>
        Function ClaimsLookupByAgency(ByVal request As Messages.ClaimsService.ClaimsLookupByAgency.Request) As Messages.ClaimsService.ClaimsLookupByAgency.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClaimsLookupByAgency(ByVal request As Messages.ClaimsService.ClaimsLookupByAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndClaimsLookupByAgency(ByVal e As IAsyncResult) As Messages.ClaimsService.ClaimsLookupByAgency.Response

        ''' <summary>
        ''' Paired with BeginClearCoverageIssue/EndClearCoverageIssue below. This is the clearing
        ''' counterpart of AddCoverageIssues above, and each has its own message types.
        ''' </summary>
        <OperationContract()>
        Function ClearCoverageIssue(ByVal request As Messages.ClaimsService.ClearCoverageIssue.Request) As Messages.ClaimsService.ClearCoverageIssue.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearCoverageIssue(ByVal request As Messages.ClaimsService.ClearCoverageIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndClearCoverageIssue(ByVal e As IAsyncResult) As Messages.ClaimsService.ClearCoverageIssue.Response

        ''' <summary>
        ''' The first of three close-record operations: claimant, claim and feature. Each has its
        ''' own Request/Response and its own Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function CloseClaimantRecord(ByVal request As Messages.ClaimsService.CloseClaimantRecord.Request) As Messages.ClaimsService.CloseClaimantRecord.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCloseClaimantRecord(ByVal request As Messages.ClaimsService.CloseClaimantRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCloseClaimantRecord(ByVal e As IAsyncResult) As Messages.ClaimsService.CloseClaimantRecord.Response

        ''' <summary>
        ''' Same pattern as CloseClaimantRecord above, at claim level.
        ''' </summary>
        <OperationContract()>
        Function CloseClaimRecord(ByVal request As Messages.ClaimsService.CloseClaimRecord.Request) As Messages.ClaimsService.CloseClaimRecord.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCloseClaimRecord(ByVal request As Messages.ClaimsService.CloseClaimRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCloseClaimRecord(ByVal e As IAsyncResult) As Messages.ClaimsService.CloseClaimRecord.Response

        ''' <summary>
        ''' Feature-level close. The open-record operations later in the contract mirror these
        ''' three.
        ''' </summary>
        <OperationContract()>
        Function CloseFeatureRecord(ByVal request As Messages.ClaimsService.CloseFeatureRecord.Request) As Messages.ClaimsService.CloseFeatureRecord.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCloseFeatureRecord(ByVal request As Messages.ClaimsService.CloseFeatureRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCloseFeatureRecord(ByVal e As IAsyncResult) As Messages.ClaimsService.CloseFeatureRecord.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for CorrectPayment.
        ''' </summary>
        <OperationContract()>
        Function CorrectPayment(ByVal request As Messages.ClaimsService.CorrectPayment.Request) As Messages.ClaimsService.CorrectPayment.Response

        ''' <summary>
        ''' Starts the CountNotifyUnderwriting group. The Begin/End pair below returns the same
        ''' CountNotifyUnderwriting Response.
        ''' </summary>
        <OperationContract()>
        Function CountNotifyUnderwriting(ByVal request As Messages.ClaimsService.CountNotifyUnderwriting.Request) As Messages.ClaimsService.CountNotifyUnderwriting.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCountNotifyUnderwriting(ByVal request As Messages.ClaimsService.CountNotifyUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCountNotifyUnderwriting(ByVal e As IAsyncResult) As Messages.ClaimsService.CountNotifyUnderwriting.Response

        ''' <summary>
        ''' Synchronous only, unlike CreateDCPolicyXML below, which also has an asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function CreateClaimsXML(ByVal request As Messages.ClaimsService.CreateClaimsXML.Request) As Messages.ClaimsService.CreateClaimsXML.Response

        ''' <summary>
        ''' The name is used as it stands. This operation and CreateDCPolicyXML are separate
        ''' operations with separate message types.
        ''' </summary>
        <OperationContract()>
        Function CreateDCPolicy(ByVal request As Messages.ClaimsService.CreateDCPolicy.Request) As Messages.ClaimsService.CreateDCPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateDCPolicy(ByVal request As Messages.ClaimsService.CreateDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateDCPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateDCPolicy.Response

        <OperationContract()>
        Function CreateDCPolicyXML(ByVal request As Messages.ClaimsService.CreateDCPolicyXML.Request) As Messages.ClaimsService.CreateDCPolicyXML.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateDCPolicyXML(ByVal request As Messages.ClaimsService.CreateDCPolicyXML.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateDCPolicyXML(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateDCPolicyXML.Response

        ''' <summary>
        ''' The first of three file-creation operations that sit together here. Each has a
        ''' synchronous form and a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function CreateMedicareClaimFile(ByVal request As Messages.ClaimsService.CreateMedicareClaimFile.Request) As Messages.ClaimsService.CreateMedicareClaimFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateMedicareClaimFile(ByVal request As Messages.ClaimsService.CreateMedicareClaimFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateMedicareClaimFile(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateMedicareClaimFile.Response

        <OperationContract()>
        Function CreateMedicareQueryFile(ByVal request As Messages.ClaimsService.CreateMedicareQueryFile.Request) As Messages.ClaimsService.CreateMedicareQueryFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateMedicareQueryFile(ByVal request As Messages.ClaimsService.CreateMedicareQueryFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateMedicareQueryFile(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateMedicareQueryFile.Response

        <OperationContract()>
        Function CreateMedicareTINReferenceFile(ByVal request As Messages.ClaimsService.CreateMedicareTINReferenceFile.Request) As Messages.ClaimsService.CreateMedicareTINReferenceFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateMedicareTINReferenceFile(ByVal request As Messages.ClaimsService.CreateMedicareTINReferenceFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateMedicareTINReferenceFile(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateMedicareTINReferenceFile.Response

        ''' <summary>
        ''' Follows the same three-method pattern as the file-creation operations above.
        ''' </summary>
        <OperationContract()>
        Function CreateTestLegacyClaimImportFile(ByVal request As Messages.ClaimsService.CreateTestLegacyClaimImportFile.Request) As Messages.ClaimsService.CreateTestLegacyClaimImportFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateTestLegacyClaimImportFile(ByVal request As Messages.ClaimsService.CreateTestLegacyClaimImportFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateTestLegacyClaimImportFile(ByVal e As IAsyncResult) As Messages.ClaimsService.CreateTestLegacyClaimImportFile.Response

        ''' <summary>
        ''' Synchronous only. ImportExplanationOfBenefits and SaveExplanationOfBenefits, further
        ''' down, are separate operations with their own messages.
        ''' </summary>
        <OperationContract()>
        Function DefaultExplanationOfBenefits(ByVal request As Messages.ClaimsService.DefaultExplanationOfBenefits.Request) As Messages.ClaimsService.DefaultExplanationOfBenefits.Response

        ''' <summary>
        ''' Paired with Begin/End below. DeleteAssignment, which follows, has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function DeleteAppraiser(ByVal request As Messages.ClaimsService.DeleteAppraiser.Request) As Messages.ClaimsService.DeleteAppraiser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAppraiser(ByVal request As Messages.ClaimsService.DeleteAppraiser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteAppraiser(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteAppraiser.Response

        <OperationContract()>
        Function DeleteAssignment(ByVal request As Messages.ClaimsService.DeleteAssignment.Request) As Messages.ClaimsService.DeleteAssignment.Response

        ''' <summary>
        ''' Delete operations in this contract vary: some have a Begin/End pair and some do not.
        ''' This one has a pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteCatastrophe(ByVal request As Messages.ClaimsService.DeleteCatastrophe.Request) As Messages.ClaimsService.DeleteCatastrophe.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCatastrophe(ByVal request As Messages.ClaimsService.DeleteCatastrophe.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteCatastrophe(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteCatastrophe.Response

        ''' <summary>
        ''' This delete and the following claim-level deletes up to DeleteClaimControlAircraft are
        ''' synchronous only.
        ''' </summary>
        <OperationContract()>
        Function DeleteClaimant(ByVal request As Messages.ClaimsService.DeleteClaimant.Request) As Messages.ClaimsService.DeleteClaimant.Response

        <OperationContract()>
        Function DeleteClaimAppraisal(ByVal request As Messages.ClaimsService.DeleteClaimAppraisal.Request) As Messages.ClaimsService.DeleteClaimAppraisal.Response

        ''' <summary>
        ''' Starts the DeleteClaimControlAircraft group with its Begin/End pair; the airport variant
        ''' that follows has the same layout.
        ''' </summary>
        <OperationContract()>
        Function DeleteClaimControlAircraft(ByVal request As Messages.ClaimsService.DeleteClaimControlAircraft.Request) As Messages.ClaimsService.DeleteClaimControlAircraft.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteClaimControlAircraft(ByVal request As Messages.ClaimsService.DeleteClaimControlAircraft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteClaimControlAircraft(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteClaimControlAircraft.Response

        <OperationContract()>
        Function DeleteClaimControlAirport(ByVal request As Messages.ClaimsService.DeleteClaimControlAirport.Request) As Messages.ClaimsService.DeleteClaimControlAirport.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteClaimControlAirport(ByVal request As Messages.ClaimsService.DeleteClaimControlAirport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteClaimControlAirport(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteClaimControlAirport.Response

        ''' <summary>
        ''' The property and vehicle claim-control deletes here are synchronous only, while the
        ''' aircraft and airport ones above also have asynchronous forms.
        ''' </summary>
        <OperationContract()>
        Function DeleteClaimControlProperty(ByVal request As Messages.ClaimsService.DeleteClaimControlProperty.Request) As Messages.ClaimsService.DeleteClaimControlProperty.Response

        <OperationContract()>
        Function DeleteClaimControlVehicle(ByVal request As Messages.ClaimsService.DeleteClaimControlVehicle.Request) As Messages.ClaimsService.DeleteClaimControlVehicle.Response

        ''' <summary>
        ''' The name is used as it stands. DeleteClaimDOI has no asynchronous form; LoadClaimDOI and
        ''' SaveClaimDOI later are separate operations.
        ''' </summary>
        <OperationContract()>
        Function DeleteClaimDOI(ByVal request As Messages.ClaimsService.DeleteClaimDOI.Request) As Messages.ClaimsService.DeleteClaimDOI.Response

        <OperationContract()>
        Function DeleteClaimNumberFields(ByVal request As Messages.ClaimsService.DeleteClaimNumberFields.Request) As Messages.ClaimsService.DeleteClaimNumberFields.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadDashboardTemplates and SaveDashboardTemplate, further
        ''' down, complete this group.
        ''' </summary>
        <OperationContract()>
        Function DeleteDashboardTemplate(ByVal request As Messages.ClaimsService.DeleteDashboardTemplate.Request) As Messages.ClaimsService.DeleteDashboardTemplate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteDashboardTemplate(ByVal request As Messages.ClaimsService.DeleteDashboardTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteDashboardTemplate(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteDashboardTemplate.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadFeatureDefault and SaveFeatureDefault handle the same
        ''' kind of record with their own message types.
        ''' </summary>
        <OperationContract()>
        Function DeleteFeatureDefault(ByVal request As Messages.ClaimsService.DeleteFeatureDefault.Request) As Messages.ClaimsService.DeleteFeatureDefault.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteFeatureDefault(ByVal request As Messages.ClaimsService.DeleteFeatureDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteFeatureDefault(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteFeatureDefault.Response

        ''' <summary>
        ''' Paired with Begin/End below, as are LoadInitialReserve and SaveInitialReserve later on.
        ''' </summary>
        <OperationContract()>
        Function DeleteInitialReserve(ByVal request As Messages.ClaimsService.DeleteInitialReserve.Request) As Messages.ClaimsService.DeleteInitialReserve.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteInitialReserve(ByVal request As Messages.ClaimsService.DeleteInitialReserve.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteInitialReserve.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadLevyList and SaveLevy complete this group.
        ''' </summary>
        <OperationContract()>
        Function DeleteLevy(ByVal request As Messages.ClaimsService.DeleteLevy.Request) As Messages.ClaimsService.DeleteLevy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteLevy(ByVal request As Messages.ClaimsService.DeleteLevy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteLevy(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteLevy.Response

        ''' <summary>
        ''' Synchronous only. The matching save operation, SaveMedicalProviderMedicalFacilityLink,
        ''' does have an asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function DeleteMedicalProviderMedicalFacilityLink(ByVal request As Messages.ClaimsService.DeleteMedicalProviderMedicalFacilityLink.Request) As Messages.ClaimsService.DeleteMedicalProviderMedicalFacilityLink.Response

        ''' <summary>
        ''' Paired with Begin/End below. The long name must be repeated exactly in the Begin and End
        ''' names for WCF to join them.
        ''' </summary>
        <OperationContract()>
        Function DeleteMedicareResponsibleReportingEntityCodeConfig(ByVal request As Messages.ClaimsService.DeleteMedicareResponsibleReportingEntityCodeConfig.Request) As Messages.ClaimsService.DeleteMedicareResponsibleReportingEntityCodeConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteMedicareResponsibleReportingEntityCodeConfig(ByVal request As Messages.ClaimsService.DeleteMedicareResponsibleReportingEntityCodeConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteMedicareResponsibleReportingEntityCodeConfig(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteMedicareResponsibleReportingEntityCodeConfig.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for DeleteNotifyUnderwriting.
        ''' </summary>
        <OperationContract()>
        Function DeleteNotifyUnderwriting(ByVal request As Messages.ClaimsService.DeleteNotifyUnderwriting.Request) As Messages.ClaimsService.DeleteNotifyUnderwriting.Response

        ''' <summary>
        ''' Starts the DeletePayee group with its Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function DeletePayee(ByVal request As Messages.ClaimsService.DeletePayee.Request) As Messages.ClaimsService.DeletePayee.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePayee(ByVal request As Messages.ClaimsService.DeletePayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeletePayee(ByVal e As IAsyncResult) As Messages.ClaimsService.DeletePayee.Response

        <OperationContract()>
        Function DeletePendingClaimControl(ByVal request As Messages.ClaimsService.DeletePendingClaimControl.Request) As Messages.ClaimsService.DeletePendingClaimControl.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePendingClaimControl(ByVal request As Messages.ClaimsService.DeletePendingClaimControl.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeletePendingClaimControl(ByVal e As IAsyncResult) As Messages.ClaimsService.DeletePendingClaimControl.Response

        ''' <summary>
        ''' The name is used as it stands. DeletePTTOOItem has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function DeletePTTOOItem(ByVal request As Messages.ClaimsService.DeletePTTOOItem.Request) As Messages.ClaimsService.DeletePTTOOItem.Response

        ''' <summary>
        ''' No synchronous DeleteRepairShop exists in this contract, so this Begin method alone
        ''' defines the operation. WCF removes the Begin prefix, so the operation is named
        ''' DeleteRepairShop on the wire. Callers of this interface can reach it only through this
        ''' method and EndDeleteRepairShop.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteRepairShop(ByVal request As Messages.ClaimsService.DeleteRepairShop.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The only way to obtain the DeleteRepairShop Response through this contract. If it is
        ''' removed, the AsyncPattern Begin method above is left without a partner and WCF refuses
        ''' to load the contract.
        ''' </summary>
        Function EndDeleteRepairShop(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteRepairShop.Response

        ''' <summary>
        ''' Synchronous only, like LoadScheduledPaymentCycleList and SaveScheduledPaymentCycle
        ''' further down.
        ''' </summary>
        <OperationContract()>
        Function DeleteScheduledPaymentCycle(ByVal request As Messages.ClaimsService.DeleteScheduledPaymentCycle.Request) As Messages.ClaimsService.DeleteScheduledPaymentCycle.Response

        ''' <summary>
        ''' Starts the DeleteWitness group with its Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteWitness(ByVal request As Messages.ClaimsService.DeleteWitness.Request) As Messages.ClaimsService.DeleteWitness.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteWitness(ByVal request As Messages.ClaimsService.DeleteWitness.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDeleteWitness(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteWitness.Response

        ''' <summary>
        ''' Claim-level deny, paired with Begin/End below. DenyFeature follows with the same layout
        ''' at feature level.
        ''' </summary>
        <OperationContract()>
        Function DenyClaim(ByVal request As Messages.ClaimsService.DenyClaim.Request) As Messages.ClaimsService.DenyClaim.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDenyClaim(ByVal request As Messages.ClaimsService.DenyClaim.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDenyClaim(ByVal e As IAsyncResult) As Messages.ClaimsService.DenyClaim.Response

        <OperationContract()>
        Function DenyFeature(ByVal request As Messages.ClaimsService.DenyFeature.Request) As Messages.ClaimsService.DenyFeature.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDenyFeature(ByVal request As Messages.ClaimsService.DenyFeature.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndDenyFeature(ByVal e As IAsyncResult) As Messages.ClaimsService.DenyFeature.Response

        ''' <summary>
        ''' The first of six operations sharing the DigitalPayment prefix. None of them has a
        ''' Begin/End form, so every call blocks until its Response comes back.
        ''' </summary>
        <OperationContract()>
        Function DigitalPaymentCreatePayment(ByVal request As Messages.ClaimsService.DigitalPaymentCreatePayment.Request) As Messages.ClaimsService.DigitalPaymentCreatePayment.Response

        <OperationContract()>
        Function DigitalPaymentGetPaymentMethod(ByVal request As Messages.ClaimsService.DigitalPaymentGetPaymentMethod.Request) As Messages.ClaimsService.DigitalPaymentGetPaymentMethod.Response

        <OperationContract()>
        Function DigitalPaymentGetPaymentStatus(ByVal request As Messages.ClaimsService.DigitalPaymentGetPaymentStatus.Request) As Messages.ClaimsService.DigitalPaymentGetPaymentStatus.Response

        ''' <summary>
        ''' The operation name comes from the method, DigitalPaymentProcessNotifications, while the
        ''' messages are the DigitalPaymentNotifications types. Renaming the method changes the
        ''' operation name and default Action. Renaming the message namespace changes only the .NET
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function DigitalPaymentProcessNotifications(ByVal request As Messages.ClaimsService.DigitalPaymentNotifications.Request) As Messages.ClaimsService.DigitalPaymentNotifications.Response

        <OperationContract()>
        Function DigitalPaymentResendNotifications(ByVal request As Messages.ClaimsService.DigitalPaymentResendNotifications.Request) As Messages.ClaimsService.DigitalPaymentResendNotifications.Response

        <OperationContract()>
        Function DigitalPaymentStopPayment(ByVal request As Messages.ClaimsService.DigitalPaymentStopPayment.Request) As Messages.ClaimsService.DigitalPaymentStopPayment.Response

        ''' <summary>
        ''' The method name, ExternalCheckIsPackagePolicy, sets the operation name on the wire. The
        ''' request and response types come from IsExternalPackagePolicy, so search for both names
        ''' when tracing this call.
        ''' </summary>
        <OperationContract()>
        Function ExternalCheckIsPackagePolicy(ByVal request As Messages.ClaimsService.IsExternalPackagePolicy.Request) As Messages.ClaimsService.IsExternalPackagePolicy.Response

        ''' <summary>
        ''' Paired with BeginFindClaimByExternalAccountNumber and
        ''' EndFindClaimByExternalAccountNumber below.
        ''' </summary>
        <OperationContract()>
        Function FindClaimByExternalAccountNumber(ByVal request As Messages.ClaimsService.FindClaimByExternalAccountNumber.Request) As Messages.ClaimsService.FindClaimByExternalAccountNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginFindClaimByExternalAccountNumber(ByVal request As Messages.ClaimsService.FindClaimByExternalAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndFindClaimByExternalAccountNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.FindClaimByExternalAccountNumber.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for GatherEmailAddresses.
        ''' </summary>
        <OperationContract()>
        Function GatherEmailAddresses(ByVal request As Messages.ClaimsService.GatherEmailAddresses.Request) As Messages.ClaimsService.GatherEmailAddresses.Response

        ''' <summary>
        ''' Starts a run of Get operations. Most have Begin/End pairs, but GetClaimCount,
        ''' GetIdsForClaimNumber and several policy-lookup ones further down do not.
        ''' </summary>
        <OperationContract()>
        Function GetAdditionalPersonnelInfo(ByVal request As Messages.ClaimsService.GetAdditionalPersonnelInfo.Request) As Messages.ClaimsService.GetAdditionalPersonnelInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAdditionalPersonnelInfo(ByVal request As Messages.ClaimsService.GetAdditionalPersonnelInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetAdditionalPersonnelInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.GetAdditionalPersonnelInfo.Response

        ''' <summary>
        ''' Paired with Begin/End below. Its Response type is the only place the result shape is
        ''' defined.
        ''' </summary>
        <OperationContract()>
        Function GetBiggestListedAircraftNum(ByVal request As Messages.ClaimsService.GetBiggestListedAircraftNum.Request) As Messages.ClaimsService.GetBiggestListedAircraftNum.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetBiggestListedAircraftNum(ByVal request As Messages.ClaimsService.GetBiggestListedAircraftNum.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetBiggestListedAircraftNum(ByVal e As IAsyncResult) As Messages.ClaimsService.GetBiggestListedAircraftNum.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for GetClaimCount.
        ''' </summary>
        <OperationContract()>
        Function GetClaimCount(ByVal request As Messages.ClaimsService.GetClaimCount.Request) As Messages.ClaimsService.GetClaimCount.Response

        <OperationContract()>
        Function GetClaimInfoForAircraft(ByVal request As Messages.ClaimsService.GetClaimInfoForAircraft.Request) As Messages.ClaimsService.GetClaimInfoForAircraft.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClaimInfoForAircraft(ByVal request As Messages.ClaimsService.GetClaimInfoForAircraft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetClaimInfoForAircraft(ByVal e As IAsyncResult) As Messages.ClaimsService.GetClaimInfoForAircraft.Response

        ''' <summary>
        ''' Paired with Begin/End below. GetIdsForClaimNumber and GetUpdatedClaimNumber, further
        ''' down, take separate requests.
        ''' </summary>
        <OperationContract()>
        Function GetClaimNumberData(ByVal request As Messages.ClaimsService.GetClaimNumberData.Request) As Messages.ClaimsService.GetClaimNumberData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClaimNumberData(ByVal request As Messages.ClaimsService.GetClaimNumberData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetClaimNumberData(ByVal e As IAsyncResult) As Messages.ClaimsService.GetClaimNumberData.Response

        ''' <summary>
        ''' The first of three personnel lookups: plain, by type and for office. Each has its own
        ''' Request, Response and Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function GetClaimPersonnel(ByVal request As Messages.ClaimsService.GetClaimPersonnel.Request) As Messages.ClaimsService.GetClaimPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClaimPersonnel(ByVal request As Messages.ClaimsService.GetClaimPersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetClaimPersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.GetClaimPersonnel.Response

        <OperationContract()>
        Function GetClaimPersonnelByType(ByVal request As Messages.ClaimsService.GetClaimPersonnelByType.Request) As Messages.ClaimsService.GetClaimPersonnelByType.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClaimPersonnelByType(ByVal request As Messages.ClaimsService.GetClaimPersonnelByType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetClaimPersonnelByType(ByVal e As IAsyncResult) As Messages.ClaimsService.GetClaimPersonnelByType.Response

        <OperationContract()>
        Function GetClaimPersonnelForOffice(ByVal request As Messages.ClaimsService.GetClaimPersonnelForOffice.Request) As Messages.ClaimsService.GetClaimPersonnelForOffice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClaimPersonnelForOffice(ByVal request As Messages.ClaimsService.GetClaimPersonnelForOffice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetClaimPersonnelForOffice(ByVal e As IAsyncResult) As Messages.ClaimsService.GetClaimPersonnelForOffice.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function GetCoverageTypeData(ByVal request As Messages.ClaimsService.GetCoverageTypeData.Request) As Messages.ClaimsService.GetCoverageTypeData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCoverageTypeData(ByVal request As Messages.ClaimsService.GetCoverageTypeData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetCoverageTypeData(ByVal e As IAsyncResult) As Messages.ClaimsService.GetCoverageTypeData.Response

        ''' <summary>
        ''' Paired with Begin/End below. The next operation,
        ''' GetDeductibleReimbursementStatusByFeature, has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function GetDeductAmtForClaimFeature(ByVal request As Messages.ClaimsService.GetDeductAmtForClaimFeature.Request) As Messages.ClaimsService.GetDeductAmtForClaimFeature.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDeductAmtForClaimFeature(ByVal request As Messages.ClaimsService.GetDeductAmtForClaimFeature.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetDeductAmtForClaimFeature(ByVal e As IAsyncResult) As Messages.ClaimsService.GetDeductAmtForClaimFeature.Response

        <OperationContract()>
        Function GetDeductibleReimbursementStatusByFeature(ByVal request As Messages.ClaimsService.GetDeductibleReimbursementStatusByFeature.Request) As Messages.ClaimsService.GetDeductibleReimbursementStatusByFeature.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function GetFeatureStatus(ByVal request As Messages.ClaimsService.GetFeatureStatus.Request) As Messages.ClaimsService.GetFeatureStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFeatureStatus(ByVal request As Messages.ClaimsService.GetFeatureStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetFeatureStatus(ByVal e As IAsyncResult) As Messages.ClaimsService.GetFeatureStatus.Response

        ''' <summary>
        ''' Synchronous only, like several of the lookups that follow.
        ''' </summary>
        <OperationContract()>
        Function GetIdsForClaimNumber(ByVal request As Messages.ClaimsService.GetIdsForClaimNumber.Request) As Messages.ClaimsService.GetIdsForClaimNumber.Response

        ''' <summary>
        ''' Paired with Begin/End below; it returns the GetLatestPayeeVersion Response.
        ''' </summary>
        <OperationContract()>
        Function GetLatestPayeeVersion(ByVal request As Messages.ClaimsService.GetLatestPayeeVersion.Request) As Messages.ClaimsService.GetLatestPayeeVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetLatestPayeeVersion(ByVal request As Messages.ClaimsService.GetLatestPayeeVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetLatestPayeeVersion(ByVal e As IAsyncResult) As Messages.ClaimsService.GetLatestPayeeVersion.Response

        ''' <summary>
        ''' This operation and the four after it up to GetTransactionForPayeePhrase are synchronous
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function GetMedicalFacilityProviderCount(ByVal request As Messages.ClaimsService.GetMedicalFacilityProviderCount.Request) As Messages.ClaimsService.GetMedicalFacilityProviderCount.Response

        <OperationContract()>
        Function GetPayeeForReason(ByVal request As Messages.ClaimsService.GetPayeeForReason.Request) As Messages.ClaimsService.GetPayeeForReason.Response

        <OperationContract()>
        Function GetPolicyIdNumForClaimControlId(ByVal request As Messages.ClaimsService.GetPolicyIdNumForClaimControlId.Request) As Messages.ClaimsService.GetPolicyIdNumForClaimControlId.Response

        <OperationContract()>
        Function GetPolicyIdNumForPolicyNoLossDate(ByVal request As Messages.ClaimsService.GetPolicyIdNumForPolicyNoLossDate.Request) As Messages.ClaimsService.GetPolicyIdNumForPolicyNoLossDate.Response

        <OperationContract()>
        Function GetTransactionForPayeePhrase(ByVal request As Messages.ClaimsService.GetTransactionForPayeePhrase.Request) As Messages.ClaimsService.GetTransactionForPayeePhrase.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function GetUpdatedClaimNumber(ByVal request As Messages.ClaimsService.GetUpdatedClaimNumber.Request) As Messages.ClaimsService.GetUpdatedClaimNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUpdatedClaimNumber(ByVal request As Messages.ClaimsService.GetUpdatedClaimNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetUpdatedClaimNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.GetUpdatedClaimNumber.Response

        ''' <summary>
        ''' Synchronous only. The version-id lookups that follow it do have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
        Function GetVersionIdForClaimControlId(ByVal request As Messages.ClaimsService.GetVersionIdForClaimControlId.Request) As Messages.ClaimsService.GetVersionIdForClaimControlId.Response

        ''' <summary>
        ''' The method suffix is PolicyIdNum, but the messages are the GetVersionIdForPolicyIdVer
        ''' types. Begin/End matching uses the method name, so the pair below joins this operation
        ''' because its methods repeat the PolicyIdNum suffix.
        ''' </summary>
        <OperationContract()>
        Function GetVersionIdForPolicyIdNum(ByVal request As Messages.ClaimsService.GetVersionIdForPolicyIdVer.Request) As Messages.ClaimsService.GetVersionIdForPolicyIdVer.Response

        ''' <summary>
        ''' Must keep the GetVersionIdForPolicyIdNum suffix and the PolicyIdVer Request type
        ''' together with the synchronous form above. A mismatch in either one separates it from
        ''' that operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVersionIdForPolicyIdNum(ByVal request As Messages.ClaimsService.GetVersionIdForPolicyIdVer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetVersionIdForPolicyIdNum(ByVal e As IAsyncResult) As Messages.ClaimsService.GetVersionIdForPolicyIdVer.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function GetVersionIdForPolicyNoLossDate(ByVal request As Messages.ClaimsService.GetVersionIdForPolicyNoLossDate.Request) As Messages.ClaimsService.GetVersionIdForPolicyNoLossDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVersionIdForPolicyNoLossDate(ByVal request As Messages.ClaimsService.GetVersionIdForPolicyNoLossDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetVersionIdForPolicyNoLossDate(ByVal e As IAsyncResult) As Messages.ClaimsService.GetVersionIdForPolicyNoLossDate.Response

        ''' <summary>
        ''' Synchronous only, unlike ImportLegacyClaims and ImportTransactions that follow.
        ''' </summary>
        <OperationContract()>
        Function ImportExplanationOfBenefits(ByVal request As Messages.ClaimsService.ImportExplanationOfBenefits.Request) As Messages.ClaimsService.ImportExplanationOfBenefits.Response

        ''' <summary>
        ''' Paired with Begin/End below; the Response arrives through the End method when the
        ''' asynchronous form is used.
        ''' </summary>
        <OperationContract()>
        Function ImportLegacyClaims(ByVal request As Messages.ClaimsService.ImportLegacyClaims.Request) As Messages.ClaimsService.ImportLegacyClaims.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginImportLegacyClaims(ByVal request As Messages.ClaimsService.ImportLegacyClaims.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndImportLegacyClaims(ByVal e As IAsyncResult) As Messages.ClaimsService.ImportLegacyClaims.Response

        <OperationContract()>
        Function ImportTransactions(ByVal request As Messages.ClaimsService.ImportTransactions.Request) As Messages.ClaimsService.ImportTransactions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginImportTransactions(ByVal request As Messages.ClaimsService.ImportTransactions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndImportTransactions(ByVal e As IAsyncResult) As Messages.ClaimsService.ImportTransactions.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function InitializeInitialReserveSetup(ByVal request As Messages.ClaimsService.InitializeInitialReserveSetup.Request) As Messages.ClaimsService.InitializeInitialReserveSetup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginInitializeInitialReserveSetup(ByVal request As Messages.ClaimsService.InitializeInitialReserveSetup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndInitializeInitialReserveSetup(ByVal e As IAsyncResult) As Messages.ClaimsService.InitializeInitialReserveSetup.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function InquiryCatastrophes(ByVal request As Messages.ClaimsService.InquiryCatastrophes.Request) As Messages.ClaimsService.InquiryCatastrophes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginInquiryCatastrophes(ByVal request As Messages.ClaimsService.InquiryCatastrophes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndInquiryCatastrophes(ByVal e As IAsyncResult) As Messages.ClaimsService.InquiryCatastrophes.Response

        ''' <summary>
        ''' The three Interpret operations here, for external, imported and plain policy records,
        ''' have no asynchronous forms and separate message types.
        ''' </summary>
        <OperationContract()>
        Function InterpretExternalPolicyRecords(ByVal request As Messages.ClaimsService.InterpretExternalPolicyRecords.Request) As Messages.ClaimsService.InterpretExternalPolicyRecords.Response

        <OperationContract()>
        Function InterpretImportedPolicyRecords(ByVal request As Messages.ClaimsService.InterpretImportedPolicyRecords.Request) As Messages.ClaimsService.InterpretImportedPolicyRecords.Response

        <OperationContract()>
        Function InterpretPolicyRecords(ByVal request As Messages.ClaimsService.InterpretPolicyRecords.Request) As Messages.ClaimsService.InterpretPolicyRecords.Response

        ''' <summary>
        ''' Synchronous only; together with IsTransactionReissued after it, these are yes/no style
        ''' checks whose answer lives in the Response type.
        ''' </summary>
        <OperationContract()>
        Function IsOffsetPayment(ByVal request As Messages.ClaimsService.IsOffsetPayment.Request) As Messages.ClaimsService.IsOffsetPayment.Response

        <OperationContract()>
        Function IsTransactionReissued(ByVal request As Messages.ClaimsService.IsTransactionReissued.Request) As Messages.ClaimsService.IsTransactionReissued.Response

        ''' <summary>
        ''' Synchronous only. The following Load operations mostly have Begin/End pairs, and the
        ''' declaration under each name shows which.
        ''' </summary>
        <OperationContract()>
        Function LoadActivity(ByVal request As Messages.ClaimsService.LoadActivity.Request) As Messages.ClaimsService.LoadActivity.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadAdditionalPolicyholders(ByVal request As Messages.ClaimsService.LoadAdditionalPolicyholders.Request) As Messages.ClaimsService.LoadAdditionalPolicyholders.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdditionalPolicyholders(ByVal request As Messages.ClaimsService.LoadAdditionalPolicyholders.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAdditionalPolicyholders(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAdditionalPolicyholders.Response

        ''' <summary>
        ''' The three LoadAdjustCoverages operations here are synchronous only.
        ''' SaveAdjustedCoverages further down writes back through its own Request.
        ''' </summary>
        <OperationContract()>
        Function LoadAdjustCoveragesExposures(ByVal request As Messages.ClaimsService.LoadAdjustCoveragesExposures.Request) As Messages.ClaimsService.LoadAdjustCoveragesExposures.Response

        <OperationContract()>
        Function LoadAdjustCoveragesSubExposures(ByVal request As Messages.ClaimsService.LoadAdjustCoveragesSubExposures.Request) As Messages.ClaimsService.LoadAdjustCoveragesSubExposures.Response

        <OperationContract()>
        Function LoadAdjustCoveragesTreeData(ByVal request As Messages.ClaimsService.LoadAdjustCoveragesTreeData.Request) As Messages.ClaimsService.LoadAdjustCoveragesTreeData.Response

        ''' <summary>
        ''' The first of three adjuster loads: single, list and maintenance. Each has its own
        ''' Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAdjuster(ByVal request As Messages.ClaimsService.LoadAdjuster.Request) As Messages.ClaimsService.LoadAdjuster.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdjuster(ByVal request As Messages.ClaimsService.LoadAdjuster.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAdjuster(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAdjuster.Response

        <OperationContract()>
        Function LoadAdjusterList(ByVal request As Messages.ClaimsService.LoadAdjusterList.Request) As Messages.ClaimsService.LoadAdjusterList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdjusterList(ByVal request As Messages.ClaimsService.LoadAdjusterList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAdjusterList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAdjusterList.Response

        <OperationContract()>
        Function LoadAdjusterMaintenance(ByVal request As Messages.ClaimsService.LoadAdjusterMaintenance.Request) As Messages.ClaimsService.LoadAdjusterMaintenance.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdjusterMaintenance(ByVal request As Messages.ClaimsService.LoadAdjusterMaintenance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAdjusterMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAdjusterMaintenance.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadAdvancedPayMethodTypes.
        ''' </summary>
        <OperationContract()>
        Function LoadAdvancedPayMethodTypes(ByVal request As Messages.ClaimsService.LoadAdvancedPayMethodTypes.Request) As Messages.ClaimsService.LoadAdvancedPayMethodTypes.Response

        ''' <summary>
        ''' Paired with Begin/End below; LoadAgencyProducerInfo follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyInfo(ByVal request As Messages.ClaimsService.LoadAgencyInfo.Request) As Messages.ClaimsService.LoadAgencyInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyInfo(ByVal request As Messages.ClaimsService.LoadAgencyInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAgencyInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAgencyInfo.Response

        <OperationContract()>
        Function LoadAgencyProducerInfo(ByVal request As Messages.ClaimsService.LoadAgencyProducerInfo.Request) As Messages.ClaimsService.LoadAgencyProducerInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyProducerInfo(ByVal request As Messages.ClaimsService.LoadAgencyProducerInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAgencyProducerInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAgencyProducerInfo.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveAircraftOperator is the matching write operation, also
        ''' with an asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadAircraftOperator(ByVal request As Messages.ClaimsService.LoadAircraftOperator.Request) As Messages.ClaimsService.LoadAircraftOperator.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAircraftOperator(ByVal request As Messages.ClaimsService.LoadAircraftOperator.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAircraftOperator(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAircraftOperator.Response

        ''' <summary>
        ''' Paired with Begin/End below, unlike the LoadAllSubroFeatures operation that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadAllFeatureDefaults(ByVal request As Messages.ClaimsService.LoadAllFeatureDefaults.Request) As Messages.ClaimsService.LoadAllFeatureDefaults.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllFeatureDefaults(ByVal request As Messages.ClaimsService.LoadAllFeatureDefaults.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAllFeatureDefaults(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadAllFeatureDefaults.Response

        ''' <summary>
        ''' LoadAllSubroFeatures and the appraiser and assignment loads after it, down to
        ''' LoadAttorneys, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadAllSubroFeatures(ByVal request As Messages.ClaimsService.LoadAllSubroFeatures.Request) As Messages.ClaimsService.LoadAllSubroFeatures.Response

        <OperationContract()>
        Function LoadAppraiser(ByVal request As Messages.ClaimsService.LoadAppraiser.Request) As Messages.ClaimsService.LoadAppraiser.Response

        <OperationContract()>
        Function LoadAppraiserDetails(ByVal request As Messages.ClaimsService.LoadAppraiserDetails.Request) As Messages.ClaimsService.LoadAppraiserDetails.Response

        <OperationContract()>
        Function LoadAppraiserList(ByVal request As Messages.ClaimsService.LoadAppraiserList.Request) As Messages.ClaimsService.LoadAppraiserList.Response

        <OperationContract()>
        Function LoadAppraiserNames(ByVal request As Messages.ClaimsService.LoadAppraiserNames.Request) As Messages.ClaimsService.LoadAppraiserNames.Response

        <OperationContract()>
        Function LoadAssignment(ByVal request As Messages.ClaimsService.LoadAssignment.Request) As Messages.ClaimsService.LoadAssignment.Response

        <OperationContract()>
        Function LoadAssignmentDisplayData(ByVal request As Messages.ClaimsService.LoadAssignmentDisplayData.Request) As Messages.ClaimsService.LoadAssignmentDisplayData.Response

        <OperationContract()>
        Function LoadAssignmentListForPersonnel(ByVal request As Messages.ClaimsService.LoadAssignmentListForPersonnel.Request) As Messages.ClaimsService.LoadAssignmentListForPersonnel.Response

        <OperationContract()>
        Function LoadAttorneys(ByVal request As Messages.ClaimsService.LoadAttorneys.Request) As Messages.ClaimsService.LoadAttorneys.Response

        ''' <summary>
        ''' Paired with Begin/End below. BifurcateClaim above creates the link that this operation
        ''' loads.
        ''' </summary>
        <OperationContract()>
        Function LoadBifurcatedLink(ByVal request As Messages.ClaimsService.LoadBifurcatedLink.Request) As Messages.ClaimsService.LoadBifurcatedLink.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBifurcatedLink(ByVal request As Messages.ClaimsService.LoadBifurcatedLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadBifurcatedLink(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadBifurcatedLink.Response

        ''' <summary>
        ''' Synchronous only. SaveBuildPTTOO and ValidateBuildPTTOO, further down, are separate
        ''' operations.
        ''' </summary>
        <OperationContract()>
        Function LoadBuildPTTOO(ByVal request As Messages.ClaimsService.LoadBuildPTTOO.Request) As Messages.ClaimsService.LoadBuildPTTOO.Response

        ''' <summary>
        ''' The first of three care-provider loads: single, list and maintenance. Each has a
        ''' Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadCareProvider(ByVal request As Messages.ClaimsService.LoadCareProvider.Request) As Messages.ClaimsService.LoadCareProvider.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCareProvider(ByVal request As Messages.ClaimsService.LoadCareProvider.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCareProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProvider.Response

        <OperationContract()>
        Function LoadCareProviderList(ByVal request As Messages.ClaimsService.LoadCareProviderList.Request) As Messages.ClaimsService.LoadCareProviderList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCareProviderList(ByVal request As Messages.ClaimsService.LoadCareProviderList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCareProviderList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProviderList.Response

        <OperationContract()>
        Function LoadCareProviderMaintenance(ByVal request As Messages.ClaimsService.LoadCareProviderMaintenance.Request) As Messages.ClaimsService.LoadCareProviderMaintenance.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCareProviderMaintenance(ByVal request As Messages.ClaimsService.LoadCareProviderMaintenance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCareProviderMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProviderMaintenance.Response

        ''' <summary>
        ''' The same single, list and maintenance pattern as the care-provider loads above, for
        ''' carriers.
        ''' </summary>
        <OperationContract()>
        Function LoadCarrier(ByVal request As Messages.ClaimsService.LoadCarrier.Request) As Messages.ClaimsService.LoadCarrier.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCarrier(ByVal request As Messages.ClaimsService.LoadCarrier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCarrier(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCarrier.Response

        <OperationContract()>
        Function LoadCarrierList(ByVal request As Messages.ClaimsService.LoadCarrierList.Request) As Messages.ClaimsService.LoadCarrierList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCarrierList(ByVal request As Messages.ClaimsService.LoadCarrierList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCarrierList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCarrierList.Response

        <OperationContract()>
        Function LoadCarrierMaintenance(ByVal request As Messages.ClaimsService.LoadCarrierMaintenance.Request) As Messages.ClaimsService.LoadCarrierMaintenance.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCarrierMaintenance(ByVal request As Messages.ClaimsService.LoadCarrierMaintenance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCarrierMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCarrierMaintenance.Response

        ''' <summary>
        ''' The first of five catastrophe loads: single, combo, edit, list and per year. Each has
        ''' its own message types and a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadCatastrophe(ByVal request As Messages.ClaimsService.LoadCatastrophe.Request) As Messages.ClaimsService.LoadCatastrophe.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCatastrophe(ByVal request As Messages.ClaimsService.LoadCatastrophe.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCatastrophe(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCatastrophe.Response

        <OperationContract()>
        Function LoadCatastropheCombo(ByVal request As Messages.ClaimsService.LoadCatastropheCombo.Request) As Messages.ClaimsService.LoadCatastropheCombo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCatastropheCombo(ByVal request As Messages.ClaimsService.LoadCatastropheCombo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCatastropheCombo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCatastropheCombo.Response

        <OperationContract()>
        Function LoadCatastropheEdit(ByVal request As Messages.ClaimsService.LoadCatastropheEdit.Request) As Messages.ClaimsService.LoadCatastropheEdit.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCatastropheEdit(ByVal request As Messages.ClaimsService.LoadCatastropheEdit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCatastropheEdit(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCatastropheEdit.Response

        <OperationContract()>
        Function LoadCatastropheList(ByVal request As Messages.ClaimsService.LoadCatastropheList.Request) As Messages.ClaimsService.LoadCatastropheList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCatastropheList(ByVal request As Messages.ClaimsService.LoadCatastropheList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCatastropheList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCatastropheList.Response

        <OperationContract()>
        Function LoadCatastrophesForYear(ByVal request As Messages.ClaimsService.LoadCatastrophesForYear.Request) As Messages.ClaimsService.LoadCatastrophesForYear.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCatastrophesForYear(ByVal request As Messages.ClaimsService.LoadCatastrophesForYear.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCatastrophesForYear(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCatastrophesForYear.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadChangedClaimsByDate(ByVal request As Messages.ClaimsService.LoadChangedClaimsByDate.Request) As Messages.ClaimsService.LoadChangedClaimsByDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadChangedClaimsByDate(ByVal request As Messages.ClaimsService.LoadChangedClaimsByDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadChangedClaimsByDate(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadChangedClaimsByDate.Response

        ''' <summary>
        ''' Synchronous only, like LoadClaimant after it.
        ''' </summary>
        <OperationContract()>
        Function LoadCheckInfo(ByVal request As Messages.ClaimsService.LoadCheckInfo.Request) As Messages.ClaimsService.LoadCheckInfo.Response

        <OperationContract()>
        Function LoadClaimant(ByVal request As Messages.ClaimsService.LoadClaimant.Request) As Messages.ClaimsService.LoadClaimant.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveClaimantAircraftNum is the matching write operation.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimantAircraftNumber(ByVal request As Messages.ClaimsService.LoadClaimantAircraftNumber.Request) As Messages.ClaimsService.LoadClaimantAircraftNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimantAircraftNumber(ByVal request As Messages.ClaimsService.LoadClaimantAircraftNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimantAircraftNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimantAircraftNumber.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimantInfo(ByVal request As Messages.ClaimsService.LoadClaimantInfo.Request) As Messages.ClaimsService.LoadClaimantInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimantInfo(ByVal request As Messages.ClaimsService.LoadClaimantInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimantInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimantInfo.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadClaimantInjury.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimantInjury(ByVal request As Messages.ClaimsService.LoadClaimantInjury.Request) As Messages.ClaimsService.LoadClaimantInjury.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimantList(ByVal request As Messages.ClaimsService.LoadClaimantList.Request) As Messages.ClaimsService.LoadClaimantList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimantList(ByVal request As Messages.ClaimsService.LoadClaimantList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimantList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimantList.Response

        ''' <summary>
        ''' The single and plural appraisal loads here are synchronous only. They differ only by the
        ''' letter s, so check which message namespace a change touches.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimAppraisalCCC(ByVal request As Messages.ClaimsService.LoadClaimAppraisalCCC.Request) As Messages.ClaimsService.LoadClaimAppraisalCCC.Response

        <OperationContract()>
        Function LoadClaimAppraisalsCCC(ByVal request As Messages.ClaimsService.LoadClaimAppraisalsCCC.Request) As Messages.ClaimsService.LoadClaimAppraisalsCCC.Response

        ''' <summary>
        ''' Paired with Begin/End below; the list form follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimContractor(ByVal request As Messages.ClaimsService.LoadClaimContractor.Request) As Messages.ClaimsService.LoadClaimContractor.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimContractor(ByVal request As Messages.ClaimsService.LoadClaimContractor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimContractor(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimContractor.Response

        <OperationContract()>
        Function LoadClaimContractorList(ByVal request As Messages.ClaimsService.LoadClaimContractorList.Request) As Messages.ClaimsService.LoadClaimContractorList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimContractorList(ByVal request As Messages.ClaimsService.LoadClaimContractorList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimContractorList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimContractorList.Response

        ''' <summary>
        ''' Starts the aircraft and airport claim-control loads. Most have Begin/End pairs, but
        ''' LoadClaimControlAircrafts has none.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlAircraftAIs(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAIs.Request) As Messages.ClaimsService.LoadClaimControlAircraftAIs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAircraftAIs(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAIs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAircraftAIs(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAircraftAIs.Response

        <OperationContract()>
        Function LoadClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAppraisal.Request) As Messages.ClaimsService.LoadClaimControlAircraftAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAircraftAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAircraftAppraisal.Response

        <OperationContract()>
        Function LoadClaimControlAircraftAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAppraisals.Request) As Messages.ClaimsService.LoadClaimControlAircraftAppraisals.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAircraftAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlAircraftAppraisals.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAircraftAppraisals(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAircraftAppraisals.Response

        ''' <summary>
        ''' Synchronous only, although the airport form LoadClaimControlAirports does have
        ''' Begin/End.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlAircrafts(ByVal request As Messages.ClaimsService.LoadClaimControlAircrafts.Request) As Messages.ClaimsService.LoadClaimControlAircrafts.Response

        <OperationContract()>
        Function LoadClaimControlAirportAIs(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAIs.Request) As Messages.ClaimsService.LoadClaimControlAirportAIs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAirportAIs(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAIs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAirportAIs(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAirportAIs.Response

        <OperationContract()>
        Function LoadClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAppraisal.Request) As Messages.ClaimsService.LoadClaimControlAirportAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAirportAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAirportAppraisal.Response

        <OperationContract()>
        Function LoadClaimControlAirportAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAppraisals.Request) As Messages.ClaimsService.LoadClaimControlAirportAppraisals.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAirportAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlAirportAppraisals.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAirportAppraisals(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAirportAppraisals.Response

        <OperationContract()>
        Function LoadClaimControlAirports(ByVal request As Messages.ClaimsService.LoadClaimControlAirports.Request) As Messages.ClaimsService.LoadClaimControlAirports.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlAirports(ByVal request As Messages.ClaimsService.LoadClaimControlAirports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlAirports(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlAirports.Response

        ''' <summary>
        ''' LoadClaimControlListedAIData and LoadClaimControlListedAIDataAll are separate operations
        ''' with separate Request types, each with its own asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlListedAIData(ByVal request As Messages.ClaimsService.LoadClaimControlListedAIData.Request) As Messages.ClaimsService.LoadClaimControlListedAIData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedAIData(ByVal request As Messages.ClaimsService.LoadClaimControlListedAIData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedAIData(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedAIData.Response

        <OperationContract()>
        Function LoadClaimControlListedAIDataAll(ByVal request As Messages.ClaimsService.LoadClaimControlListedAIDataAll.Request) As Messages.ClaimsService.LoadClaimControlListedAIDataAll.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedAIDataAll(ByVal request As Messages.ClaimsService.LoadClaimControlListedAIDataAll.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedAIDataAll(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedAIDataAll.Response

        ''' <summary>
        ''' The first of the listed-item loads for aircraft, airports, primary airport, properties
        ''' and vehicles. Each has a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlListedAircrafts(ByVal request As Messages.ClaimsService.LoadClaimControlListedAircrafts.Request) As Messages.ClaimsService.LoadClaimControlListedAircrafts.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedAircrafts(ByVal request As Messages.ClaimsService.LoadClaimControlListedAircrafts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedAircrafts(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedAircrafts.Response

        <OperationContract()>
        Function LoadClaimControlListedAirports(ByVal request As Messages.ClaimsService.LoadClaimControlListedAirports.Request) As Messages.ClaimsService.LoadClaimControlListedAirports.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedAirports(ByVal request As Messages.ClaimsService.LoadClaimControlListedAirports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedAirports(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedAirports.Response

        <OperationContract()>
        Function LoadClaimControlListedPrimaryAirport(ByVal request As Messages.ClaimsService.LoadClaimControlListedPrimaryAirport.Request) As Messages.ClaimsService.LoadClaimControlListedPrimaryAirport.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedPrimaryAirport(ByVal request As Messages.ClaimsService.LoadClaimControlListedPrimaryAirport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedPrimaryAirport(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedPrimaryAirport.Response

        <OperationContract()>
        Function LoadClaimControlListedProperties(ByVal request As Messages.ClaimsService.LoadClaimControlListedProperties.Request) As Messages.ClaimsService.LoadClaimControlListedProperties.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedProperties(ByVal request As Messages.ClaimsService.LoadClaimControlListedProperties.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedProperties(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedProperties.Response

        <OperationContract()>
        Function LoadClaimControlListedVehicles(ByVal request As Messages.ClaimsService.LoadClaimControlListedVehicles.Request) As Messages.ClaimsService.LoadClaimControlListedVehicles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlListedVehicles(ByVal request As Messages.ClaimsService.LoadClaimControlListedVehicles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlListedVehicles(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlListedVehicles.Response

        ''' <summary>
        ''' Paired with Begin/End below. The ByType variant that follows is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlPersonnel(ByVal request As Messages.ClaimsService.LoadClaimControlPersonnel.Request) As Messages.ClaimsService.LoadClaimControlPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlPersonnel(ByVal request As Messages.ClaimsService.LoadClaimControlPersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlPersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlPersonnel.Response

        <OperationContract()>
        Function LoadClaimControlPersonnelByType(ByVal request As Messages.ClaimsService.LoadClaimControlPersonnelByType.Request) As Messages.ClaimsService.LoadClaimControlPersonnelByType.Response

        ''' <summary>
        ''' The property and vehicle claim-control loads here and down to LoadClaimControlVehicles
        ''' are synchronous only, except LoadClaimControlScreenData.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlProperties(ByVal request As Messages.ClaimsService.LoadClaimControlProperties.Request) As Messages.ClaimsService.LoadClaimControlProperties.Response

        <OperationContract()>
        Function LoadClaimControlPropertyAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlPropertyAppraisal.Request) As Messages.ClaimsService.LoadClaimControlPropertyAppraisal.Response

        <OperationContract()>
        Function LoadClaimControlPropertyAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlPropertyAppraisals.Request) As Messages.ClaimsService.LoadClaimControlPropertyAppraisals.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveClaimControlScreenData writes back with its own
        ''' Request.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimControlScreenData(ByVal request As Messages.ClaimsService.LoadClaimControlScreenData.Request) As Messages.ClaimsService.LoadClaimControlScreenData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimControlScreenData(ByVal request As Messages.ClaimsService.LoadClaimControlScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimControlScreenData(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimControlScreenData.Response

        <OperationContract()>
        Function LoadClaimControlVehicleAppraisal(ByVal request As Messages.ClaimsService.LoadClaimControlVehicleAppraisal.Request) As Messages.ClaimsService.LoadClaimControlVehicleAppraisal.Response

        <OperationContract()>
        Function LoadClaimControlVehicleAppraisals(ByVal request As Messages.ClaimsService.LoadClaimControlVehicleAppraisals.Request) As Messages.ClaimsService.LoadClaimControlVehicleAppraisals.Response

        <OperationContract()>
        Function LoadClaimControlVehicles(ByVal request As Messages.ClaimsService.LoadClaimControlVehicles.Request) As Messages.ClaimsService.LoadClaimControlVehicles.Response

        ''' <summary>
        ''' Paired with Begin/End below; the ForFeatureDefault variant follows with its own
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimCoverages(ByVal request As Messages.ClaimsService.LoadClaimCoverages.Request) As Messages.ClaimsService.LoadClaimCoverages.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimCoverages(ByVal request As Messages.ClaimsService.LoadClaimCoverages.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimCoverages(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimCoverages.Response

        <OperationContract()>
        Function LoadClaimCoveragesForFeatureDefault(ByVal request As Messages.ClaimsService.LoadClaimCoveragesForFeatureDefault.Request) As Messages.ClaimsService.LoadClaimCoveragesForFeatureDefault.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimCoveragesForFeatureDefault(ByVal request As Messages.ClaimsService.LoadClaimCoveragesForFeatureDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimCoveragesForFeatureDefault(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimCoveragesForFeatureDefault.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimDetailInfo(ByVal request As Messages.ClaimsService.LoadClaimDetailInfo.Request) As Messages.ClaimsService.LoadClaimDetailInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimDetailInfo(ByVal request As Messages.ClaimsService.LoadClaimDetailInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimDetailInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimDetailInfo.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadClaimDOI.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimDOI(ByVal request As Messages.ClaimsService.LoadClaimDOI.Request) As Messages.ClaimsService.LoadClaimDOI.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveClaimExposure is the matching write operation.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimExposure(ByVal request As Messages.ClaimsService.LoadClaimExposure.Request) As Messages.ClaimsService.LoadClaimExposure.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimExposure(ByVal request As Messages.ClaimsService.LoadClaimExposure.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimExposure(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimExposure.Response

        ''' <summary>
        ''' Starts the firm and attorney loads. Each of the five has its own Request/Response and a
        ''' Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimFirmAttorney(ByVal request As Messages.ClaimsService.LoadClaimFirmAttorney.Request) As Messages.ClaimsService.LoadClaimFirmAttorney.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimFirmAttorney(ByVal request As Messages.ClaimsService.LoadClaimFirmAttorney.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimFirmAttorney(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimFirmAttorney.Response

        <OperationContract()>
        Function LoadClaimFirmAttorneyList(ByVal request As Messages.ClaimsService.LoadClaimFirmAttorneyList.Request) As Messages.ClaimsService.LoadClaimFirmAttorneyList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimFirmAttorneyList(ByVal request As Messages.ClaimsService.LoadClaimFirmAttorneyList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimFirmAttorneyList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimFirmAttorneyList.Response

        <OperationContract()>
        Function LoadClaimFirmInfo(ByVal request As Messages.ClaimsService.LoadClaimFirmInfo.Request) As Messages.ClaimsService.LoadClaimFirmInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimFirmInfo(ByVal request As Messages.ClaimsService.LoadClaimFirmInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimFirmInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimFirmInfo.Response

        <OperationContract()>
        Function LoadClaimFirmList(ByVal request As Messages.ClaimsService.LoadClaimFirmList.Request) As Messages.ClaimsService.LoadClaimFirmList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimFirmList(ByVal request As Messages.ClaimsService.LoadClaimFirmList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimFirmList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimFirmList.Response

        <OperationContract()>
        Function LoadClaimFirmListByType(ByVal request As Messages.ClaimsService.LoadClaimFirmListByType.Request) As Messages.ClaimsService.LoadClaimFirmListByType.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimFirmListByType(ByVal request As Messages.ClaimsService.LoadClaimFirmListByType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimFirmListByType(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimFirmListByType.Response

        ''' <summary>
        ''' This operation and the next five, through LoadClaimPersonnelDisplayList, are synchronous
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimLossTypesVersion(ByVal request As Messages.ClaimsService.LoadClaimLossTypesVersion.Request) As Messages.ClaimsService.LoadClaimLossTypesVersion.Response

        <OperationContract()>
        Function LoadClaimOfficeListForAdmin(ByVal request As Messages.ClaimsService.LoadClaimOfficeListForAdmin.Request) As Messages.ClaimsService.LoadClaimOfficeListForAdmin.Response

        <OperationContract()>
        Function LoadClaimPayeeChangeReason(ByVal request As Messages.ClaimsService.LoadClaimPayeeChangeReason.Request) As Messages.ClaimsService.LoadClaimPayeeChangeReason.Response

        <OperationContract()>
        Function LoadClaimPayeePhrase(ByVal request As Messages.ClaimsService.LoadClaimPayeePhrase.Request) As Messages.ClaimsService.LoadClaimPayeePhrase.Response

        <OperationContract()>
        Function LoadClaimPersonnelDisplay(ByVal request As Messages.ClaimsService.LoadClaimPersonnelDisplay.Request) As Messages.ClaimsService.LoadClaimPersonnelDisplay.Response

        <OperationContract()>
        Function LoadClaimPersonnelDisplayList(ByVal request As Messages.ClaimsService.LoadClaimPersonnelDisplayList.Request) As Messages.ClaimsService.LoadClaimPersonnelDisplayList.Response

        ''' <summary>
        ''' Synchronous only, unlike LoadClaimsByUser that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadClaims(ByVal request As Messages.ClaimsService.LoadClaims.Request) As Messages.ClaimsService.LoadClaims.Response

        <OperationContract()>
        Function LoadClaimsByUser(ByVal request As Messages.ClaimsService.LoadClaimsByUser.Request) As Messages.ClaimsService.LoadClaimsByUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimsByUser(ByVal request As Messages.ClaimsService.LoadClaimsByUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimsByUser(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimsByUser.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimsDataForPolicyNumber(ByVal request As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Request) As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimsDataForPolicyNumber(ByVal request As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimsDataForPolicyNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimSubCoverages(ByVal request As Messages.ClaimsService.LoadClaimSubCoverages.Request) As Messages.ClaimsService.LoadClaimSubCoverages.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimSubCoverages(ByVal request As Messages.ClaimsService.LoadClaimSubCoverages.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimSubCoverages(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimSubCoverages.Response

        ''' <summary>
        ''' The message namespace is written LoadClaimsubCoveragesForFeatureDefault. VB resolves
        ''' identifiers without regard to case, so this names the same types however the namespace
        ''' is cased where it is declared. The operation name still comes from the method name.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimSubCoveragesForFeatureDefault(ByVal request As Messages.ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Request) As Messages.ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Response

        ''' <summary>
        ''' Repeats the lowercase-s message namespace of the synchronous form, so Begin, End and
        ''' sync all share one Request and Response type.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadClaimSubCoveragesForFeatureDefault(ByVal request As Messages.ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadClaimSubCoveragesForFeatureDefault(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadClaimTrackingTypesVersion.
        ''' </summary>
        <OperationContract()>
        Function LoadClaimTrackingTypesVersion(ByVal request As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Request) As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadCloseClaimSummary(ByVal request As Messages.ClaimsService.LoadCloseClaimSummary.Request) As Messages.ClaimsService.LoadCloseClaimSummary.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCloseClaimSummary(ByVal request As Messages.ClaimsService.LoadCloseClaimSummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCloseClaimSummary(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCloseClaimSummary.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadCompanyStateLOBs(ByVal request As Messages.ClaimsService.LoadCompanyStateLOBs.Request) As Messages.ClaimsService.LoadCompanyStateLOBs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyStateLOBs(ByVal request As Messages.ClaimsService.LoadCompanyStateLOBs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCompanyStateLOBs(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCompanyStateLOBs.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadContact(ByVal request As Messages.ClaimsService.LoadContact.Request) As Messages.ClaimsService.LoadContact.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadContact(ByVal request As Messages.ClaimsService.LoadContact.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadContact(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadContact.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadCoverages, which follows, is a separate operation with
        ''' its own messages.
        ''' </summary>
        <OperationContract()>
        Function LoadCoverageList(ByVal request As Messages.ClaimsService.LoadCoverageList.Request) As Messages.ClaimsService.LoadCoverageList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCoverageList(ByVal request As Messages.ClaimsService.LoadCoverageList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCoverageList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCoverageList.Response

        <OperationContract()>
        Function LoadCoverages(ByVal request As Messages.ClaimsService.LoadCoverages.Request) As Messages.ClaimsService.LoadCoverages.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCoverages(ByVal request As Messages.ClaimsService.LoadCoverages.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadCoverages(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCoverages.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadDashboardNegotiations, which follows, has no
        ''' asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadDashboardControls(ByVal request As Messages.ClaimsService.LoadDashboardControls.Request) As Messages.ClaimsService.LoadDashboardControls.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDashboardControls(ByVal request As Messages.ClaimsService.LoadDashboardControls.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDashboardControls(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDashboardControls.Response

        <OperationContract()>
        Function LoadDashboardNegotiations(ByVal request As Messages.ClaimsService.LoadDashboardNegotiations.Request) As Messages.ClaimsService.LoadDashboardNegotiations.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadDashboardTemplates(ByVal request As Messages.ClaimsService.LoadDashboardTemplates.Request) As Messages.ClaimsService.LoadDashboardTemplates.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDashboardTemplates(ByVal request As Messages.ClaimsService.LoadDashboardTemplates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDashboardTemplates(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDashboardTemplates.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveDCPolicy and LookupDCPolicy are separate operations on
        ''' the same kind of record.
        ''' </summary>
        <OperationContract()>
        Function LoadDCPolicy(ByVal request As Messages.ClaimsService.LoadDCPolicy.Request) As Messages.ClaimsService.LoadDCPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDCPolicy(ByVal request As Messages.ClaimsService.LoadDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDCPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDCPolicy.Response

        ''' <summary>
        ''' Starts six department loads for fire and police: single, list and maintenance. Each has
        ''' its own Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadDeptClaimFire(ByVal request As Messages.ClaimsService.LoadDeptClaimFire.Request) As Messages.ClaimsService.LoadDeptClaimFire.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptClaimFire(ByVal request As Messages.ClaimsService.LoadDeptClaimFire.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptClaimFire(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptClaimFire.Response

        <OperationContract()>
        Function LoadDeptClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptClaimPolice.Request) As Messages.ClaimsService.LoadDeptClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptClaimPolice.Response

        <OperationContract()>
        Function LoadDeptListClaimFire(ByVal request As Messages.ClaimsService.LoadDeptListClaimFire.Request) As Messages.ClaimsService.LoadDeptListClaimFire.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptListClaimFire(ByVal request As Messages.ClaimsService.LoadDeptListClaimFire.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptListClaimFire(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptListClaimFire.Response

        <OperationContract()>
        Function LoadDeptListClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptListClaimPolice.Request) As Messages.ClaimsService.LoadDeptListClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptListClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptListClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptListClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptListClaimPolice.Response

        <OperationContract()>
        Function LoadDeptMaintenanceClaimFire(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimFire.Request) As Messages.ClaimsService.LoadDeptMaintenanceClaimFire.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptMaintenanceClaimFire(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimFire.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptMaintenanceClaimFire(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptMaintenanceClaimFire.Response

        <OperationContract()>
        Function LoadDeptMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Request) As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeptMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeptMaintenanceClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadDrivers(ByVal request As Messages.ClaimsService.LoadDrivers.Request) As Messages.ClaimsService.LoadDrivers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDrivers(ByVal request As Messages.ClaimsService.LoadDrivers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDrivers(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDrivers.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadExposureList(ByVal request As Messages.ClaimsService.LoadExposureList.Request) As Messages.ClaimsService.LoadExposureList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadExposureList(ByVal request As Messages.ClaimsService.LoadExposureList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadExposureList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadExposureList.Response

        ''' <summary>
        ''' Paired with Begin/End below. Most of the feature loads that follow share this layout.
        ''' </summary>
        <OperationContract()>
        Function LoadFeature(ByVal request As Messages.ClaimsService.LoadFeature.Request) As Messages.ClaimsService.LoadFeature.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeature(ByVal request As Messages.ClaimsService.LoadFeature.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeature(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeature.Response

        <OperationContract()>
        Function LoadFeatureCountByUser(ByVal request As Messages.ClaimsService.LoadFeatureCountByUser.Request) As Messages.ClaimsService.LoadFeatureCountByUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeatureCountByUser(ByVal request As Messages.ClaimsService.LoadFeatureCountByUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeatureCountByUser(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeatureCountByUser.Response

        <OperationContract()>
        Function LoadFeatureDefault(ByVal request As Messages.ClaimsService.LoadFeatureDefault.Request) As Messages.ClaimsService.LoadFeatureDefault.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeatureDefault(ByVal request As Messages.ClaimsService.LoadFeatureDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeatureDefault(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeatureDefault.Response

        <OperationContract()>
        Function LoadFeatureInitialReserves(ByVal request As Messages.ClaimsService.LoadFeatureInitialReserves.Request) As Messages.ClaimsService.LoadFeatureInitialReserves.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeatureInitialReserves(ByVal request As Messages.ClaimsService.LoadFeatureInitialReserves.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeatureInitialReserves(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeatureInitialReserves.Response

        <OperationContract()>
        Function LoadFeatureList(ByVal request As Messages.ClaimsService.LoadFeatureList.Request) As Messages.ClaimsService.LoadFeatureList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeatureList(ByVal request As Messages.ClaimsService.LoadFeatureList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeatureList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeatureList.Response

        <OperationContract()>
        Function LoadFeaturePersonnel(ByVal request As Messages.ClaimsService.LoadFeaturePersonnel.Request) As Messages.ClaimsService.LoadFeaturePersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFeaturePersonnel(ByVal request As Messages.ClaimsService.LoadFeaturePersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFeaturePersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFeaturePersonnel.Response

        ''' <summary>
        ''' The first of four financials loads: plain, for claimant, for claim control and for
        ''' feature. Each has a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadFinancials(ByVal request As Messages.ClaimsService.LoadFinancials.Request) As Messages.ClaimsService.LoadFinancials.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFinancials(ByVal request As Messages.ClaimsService.LoadFinancials.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFinancials(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFinancials.Response

        <OperationContract()>
        Function LoadFinancialsForClaimant(ByVal request As Messages.ClaimsService.LoadFinancialsForClaimant.Request) As Messages.ClaimsService.LoadFinancialsForClaimant.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFinancialsForClaimant(ByVal request As Messages.ClaimsService.LoadFinancialsForClaimant.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFinancialsForClaimant(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFinancialsForClaimant.Response

        <OperationContract()>
        Function LoadFinancialsForClaimControl(ByVal request As Messages.ClaimsService.LoadFinancialsForClaimControl.Request) As Messages.ClaimsService.LoadFinancialsForClaimControl.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFinancialsForClaimControl(ByVal request As Messages.ClaimsService.LoadFinancialsForClaimControl.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFinancialsForClaimControl(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFinancialsForClaimControl.Response

        <OperationContract()>
        Function LoadFinancialsForFeature(ByVal request As Messages.ClaimsService.LoadFinancialsForFeature.Request) As Messages.ClaimsService.LoadFinancialsForFeature.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFinancialsForFeature(ByVal request As Messages.ClaimsService.LoadFinancialsForFeature.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFinancialsForFeature(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadFinancialsForFeature.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadFinancialSummary.
        ''' </summary>
        <OperationContract()>
        Function LoadFinancialSummary(ByVal request As Messages.ClaimsService.LoadFinancialSummary.Request) As Messages.ClaimsService.LoadFinancialSummary.Response

        ''' <summary>
        ''' Paired with Begin/End below; the list variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadInitialReserve(ByVal request As Messages.ClaimsService.LoadInitialReserve.Request) As Messages.ClaimsService.LoadInitialReserve.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInitialReserve(ByVal request As Messages.ClaimsService.LoadInitialReserve.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInitialReserve.Response

        <OperationContract()>
        Function LoadInitialReserveList(ByVal request As Messages.ClaimsService.LoadInitialReserveList.Request) As Messages.ClaimsService.LoadInitialReserveList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInitialReserveList(ByVal request As Messages.ClaimsService.LoadInitialReserveList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInitialReserveList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInitialReserveList.Response

        ''' <summary>
        ''' Starts three insured loads, each with its own Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadInsured(ByVal request As Messages.ClaimsService.LoadInsured.Request) As Messages.ClaimsService.LoadInsured.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInsured(ByVal request As Messages.ClaimsService.LoadInsured.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInsured(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInsured.Response

        <OperationContract()>
        Function LoadInsuredClaimPayeeId(ByVal request As Messages.ClaimsService.LoadInsuredClaimPayeeId.Request) As Messages.ClaimsService.LoadInsuredClaimPayeeId.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInsuredClaimPayeeId(ByVal request As Messages.ClaimsService.LoadInsuredClaimPayeeId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInsuredClaimPayeeId(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInsuredClaimPayeeId.Response

        <OperationContract()>
        Function LoadInsuredInfo(ByVal request As Messages.ClaimsService.LoadInsuredInfo.Request) As Messages.ClaimsService.LoadInsuredInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInsuredInfo(ByVal request As Messages.ClaimsService.LoadInsuredInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInsuredInfo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInsuredInfo.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadLegalName(ByVal request As Messages.ClaimsService.LoadLegalName.Request) As Messages.ClaimsService.LoadLegalName.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLegalName(ByVal request As Messages.ClaimsService.LoadLegalName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLegalName(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLegalName.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadLevyList(ByVal request As Messages.ClaimsService.LoadLevyList.Request) As Messages.ClaimsService.LoadLevyList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLevyList(ByVal request As Messages.ClaimsService.LoadLevyList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLevyList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLevyList.Response

        ''' <summary>
        ''' Starts the listed-claimant and listed-person loads. All five have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
        Function LoadListedClaimantData(ByVal request As Messages.ClaimsService.LoadListedClaimantData.Request) As Messages.ClaimsService.LoadListedClaimantData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadListedClaimantData(ByVal request As Messages.ClaimsService.LoadListedClaimantData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadListedClaimantData(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadListedClaimantData.Response

        <OperationContract()>
        Function LoadListedClaimantsAndDrivers(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Request) As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadListedClaimantsAndDrivers(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadListedClaimantsAndDrivers(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Response

        <OperationContract()>
        Function LoadListedClaimantsAndPilots(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndPilots.Request) As Messages.ClaimsService.LoadListedClaimantsAndPilots.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadListedClaimantsAndPilots(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndPilots.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadListedClaimantsAndPilots(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadListedClaimantsAndPilots.Response

        <OperationContract()>
        Function LoadListedPerson(ByVal request As Messages.ClaimsService.LoadListedPerson.Request) As Messages.ClaimsService.LoadListedPerson.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadListedPerson(ByVal request As Messages.ClaimsService.LoadListedPerson.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadListedPerson(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadListedPerson.Response

        <OperationContract()>
        Function LoadListedPersonData(ByVal request As Messages.ClaimsService.LoadListedPersonData.Request) As Messages.ClaimsService.LoadListedPersonData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadListedPersonData(ByVal request As Messages.ClaimsService.LoadListedPersonData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadListedPersonData(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadListedPersonData.Response

        ''' <summary>
        ''' Paired with Begin/End below. LoadLitigationList, further down, is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadLitigation(ByVal request As Messages.ClaimsService.LoadLitigation.Request) As Messages.ClaimsService.LoadLitigation.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLitigation(ByVal request As Messages.ClaimsService.LoadLitigation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLitigation(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLitigation.Response

        <OperationContract()>
        Function LoadLitigationExpenses(ByVal request As Messages.ClaimsService.LoadLitigationExpenses.Request) As Messages.ClaimsService.LoadLitigationExpenses.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLitigationExpenses(ByVal request As Messages.ClaimsService.LoadLitigationExpenses.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLitigationExpenses(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLitigationExpenses.Response

        ''' <summary>
        ''' Synchronous only, although the next operation, LoadLitigationPersonnelByType, has an
        ''' asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadLitigationList(ByVal request As Messages.ClaimsService.LoadLitigationList.Request) As Messages.ClaimsService.LoadLitigationList.Response

        <OperationContract()>
        Function LoadLitigationPersonnelByType(ByVal request As Messages.ClaimsService.LoadLitigationPersonnelByType.Request) As Messages.ClaimsService.LoadLitigationPersonnelByType.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLitigationPersonnelByType(ByVal request As Messages.ClaimsService.LoadLitigationPersonnelByType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLitigationPersonnelByType(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLitigationPersonnelByType.Response

        ''' <summary>
        ''' Paired with Begin/End below; the airport variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadLossNoticeAircrafts(ByVal request As Messages.ClaimsService.LoadLossNoticeAircrafts.Request) As Messages.ClaimsService.LoadLossNoticeAircrafts.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLossNoticeAircrafts(ByVal request As Messages.ClaimsService.LoadLossNoticeAircrafts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLossNoticeAircrafts(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLossNoticeAircrafts.Response

        <OperationContract()>
        Function LoadLossNoticeAirports(ByVal request As Messages.ClaimsService.LoadLossNoticeAirports.Request) As Messages.ClaimsService.LoadLossNoticeAirports.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLossNoticeAirports(ByVal request As Messages.ClaimsService.LoadLossNoticeAirports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadLossNoticeAirports(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLossNoticeAirports.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadMedicalBillDetail(ByVal request As Messages.ClaimsService.LoadMedicalBillDetail.Request) As Messages.ClaimsService.LoadMedicalBillDetail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalBillDetail(ByVal request As Messages.ClaimsService.LoadMedicalBillDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalBillDetail(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalBillDetail.Response

        <OperationContract()>
        Function LoadMedicalBillDetailList(ByVal request As Messages.ClaimsService.LoadMedicalBillDetailList.Request) As Messages.ClaimsService.LoadMedicalBillDetailList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalBillDetailList(ByVal request As Messages.ClaimsService.LoadMedicalBillDetailList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalBillDetailList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalBillDetailList.Response

        ''' <summary>
        ''' The three medical-facility loads here have no asynchronous forms, unlike the
        ''' medical-provider loads that follow.
        ''' </summary>
        <OperationContract()>
        Function LoadMedicalFacility(ByVal request As Messages.ClaimsService.LoadMedicalFacility.Request) As Messages.ClaimsService.LoadMedicalFacility.Response

        <OperationContract()>
        Function LoadMedicalFacilityList(ByVal request As Messages.ClaimsService.LoadMedicalFacilityList.Request) As Messages.ClaimsService.LoadMedicalFacilityList.Response

        <OperationContract()>
        Function LoadMedicalFacilityMaintenance(ByVal request As Messages.ClaimsService.LoadMedicalFacilityMaintenance.Request) As Messages.ClaimsService.LoadMedicalFacilityMaintenance.Response

        ''' <summary>
        ''' Starts the medical-provider and medical-treatment loads. Each of the six has a Begin/End
        ''' pair.
        ''' </summary>
        <OperationContract()>
        Function LoadMedicalProvider(ByVal request As Messages.ClaimsService.LoadMedicalProvider.Request) As Messages.ClaimsService.LoadMedicalProvider.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalProvider(ByVal request As Messages.ClaimsService.LoadMedicalProvider.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalProvider.Response

        <OperationContract()>
        Function LoadMedicalProviderList(ByVal request As Messages.ClaimsService.LoadMedicalProviderList.Request) As Messages.ClaimsService.LoadMedicalProviderList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalProviderList(ByVal request As Messages.ClaimsService.LoadMedicalProviderList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalProviderList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalProviderList.Response

        <OperationContract()>
        Function LoadMedicalProviderMaintenance(ByVal request As Messages.ClaimsService.LoadMedicalProviderMaintenance.Request) As Messages.ClaimsService.LoadMedicalProviderMaintenance.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalProviderMaintenance(ByVal request As Messages.ClaimsService.LoadMedicalProviderMaintenance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalProviderMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalProviderMaintenance.Response

        <OperationContract()>
        Function LoadMedicalTreatment(ByVal request As Messages.ClaimsService.LoadMedicalTreatment.Request) As Messages.ClaimsService.LoadMedicalTreatment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalTreatment(ByVal request As Messages.ClaimsService.LoadMedicalTreatment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalTreatment(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalTreatment.Response

        <OperationContract()>
        Function LoadMedicalTreatmentList(ByVal request As Messages.ClaimsService.LoadMedicalTreatmentList.Request) As Messages.ClaimsService.LoadMedicalTreatmentList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalTreatmentList(ByVal request As Messages.ClaimsService.LoadMedicalTreatmentList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalTreatmentList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalTreatmentList.Response

        <OperationContract()>
        Function LoadMedicalTreatmentMaintenance(ByVal request As Messages.ClaimsService.LoadMedicalTreatmentMaintenance.Request) As Messages.ClaimsService.LoadMedicalTreatmentMaintenance.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicalTreatmentMaintenance(ByVal request As Messages.ClaimsService.LoadMedicalTreatmentMaintenance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicalTreatmentMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicalTreatmentMaintenance.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadMedicareResponsibleReportingEntityCodeConfigs(ByVal request As Messages.ClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs.Request) As Messages.ClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMedicareResponsibleReportingEntityCodeConfigs(ByVal request As Messages.ClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadMedicareResponsibleReportingEntityCodeConfigs(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs.Response

        ''' <summary>
        ''' Both notify-underwriting loads here are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadNotifyUnderwritingDetail(ByVal request As Messages.ClaimsService.LoadNotifyUnderwritingDetail.Request) As Messages.ClaimsService.LoadNotifyUnderwritingDetail.Response

        <OperationContract()>
        Function LoadNotifyUnderwritingList(ByVal request As Messages.ClaimsService.LoadNotifyUnderwritingList.Request) As Messages.ClaimsService.LoadNotifyUnderwritingList.Response

        ''' <summary>
        ''' Starts three officer loads: single, list and maintenance. Each has a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadOfficerClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerClaimPolice.Request) As Messages.ClaimsService.LoadOfficerClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOfficerClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadOfficerClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerClaimPolice.Response

        <OperationContract()>
        Function LoadOfficerListClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerListClaimPolice.Request) As Messages.ClaimsService.LoadOfficerListClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOfficerListClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerListClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadOfficerListClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerListClaimPolice.Response

        <OperationContract()>
        Function LoadOfficerMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Request) As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOfficerMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadOfficerMaintenanceClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Response

        ''' <summary>
        ''' Paired with Begin/End below; the open-features variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadOpenClaimsForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadOpenClaimsForClaimPersonnel.Request) As Messages.ClaimsService.LoadOpenClaimsForClaimPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOpenClaimsForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadOpenClaimsForClaimPersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadOpenClaimsForClaimPersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOpenClaimsForClaimPersonnel.Response

        <OperationContract()>
        Function LoadOpenFeaturesForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadOpenFeaturesForClaimPersonnel.Request) As Messages.ClaimsService.LoadOpenFeaturesForClaimPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOpenFeaturesForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadOpenFeaturesForClaimPersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadOpenFeaturesForClaimPersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOpenFeaturesForClaimPersonnel.Response

        ''' <summary>
        ''' Starts three payee loads, each with its own Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadPayee(ByVal request As Messages.ClaimsService.LoadPayee.Request) As Messages.ClaimsService.LoadPayee.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayee(ByVal request As Messages.ClaimsService.LoadPayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPayee(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPayee.Response

        <OperationContract()>
        Function LoadPayeeEFTAccount(ByVal request As Messages.ClaimsService.LoadPayeeEFTAccount.Request) As Messages.ClaimsService.LoadPayeeEFTAccount.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayeeEFTAccount(ByVal request As Messages.ClaimsService.LoadPayeeEFTAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPayeeEFTAccount(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPayeeEFTAccount.Response

        <OperationContract()>
        Function LoadPayeeList(ByVal request As Messages.ClaimsService.LoadPayeeList.Request) As Messages.ClaimsService.LoadPayeeList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayeeList(ByVal request As Messages.ClaimsService.LoadPayeeList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPayeeList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPayeeList.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for LoadPayTypes.
        ''' </summary>
        <OperationContract()>
        Function LoadPayTypes(ByVal request As Messages.ClaimsService.LoadPayTypes.Request) As Messages.ClaimsService.LoadPayTypes.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadPendingClaimsList(ByVal request As Messages.ClaimsService.LoadPendingClaimsList.Request) As Messages.ClaimsService.LoadPendingClaimsList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPendingClaimsList(ByVal request As Messages.ClaimsService.LoadPendingClaimsList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPendingClaimsList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPendingClaimsList.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadPilots(ByVal request As Messages.ClaimsService.LoadPilots.Request) As Messages.ClaimsService.LoadPilots.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPilots(ByVal request As Messages.ClaimsService.LoadPilots.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPilots(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPilots.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicySystemCombo(ByVal request As Messages.ClaimsService.LoadPolicySystemCombo.Request) As Messages.ClaimsService.LoadPolicySystemCombo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicySystemCombo(ByVal request As Messages.ClaimsService.LoadPolicySystemCombo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPolicySystemCombo(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPolicySystemCombo.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadRandomPolicyImage(ByVal request As Messages.ClaimsService.LoadRandomPolicyImage.Request) As Messages.ClaimsService.LoadRandomPolicyImage.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRandomPolicyImage(ByVal request As Messages.ClaimsService.LoadRandomPolicyImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadRandomPolicyImage(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadRandomPolicyImage.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveRecentClaimForUser is the matching write operation.
        ''' </summary>
        <OperationContract()>
        Function LoadRecentClaimListForUser(ByVal request As Messages.ClaimsService.LoadRecentClaimListForUser.Request) As Messages.ClaimsService.LoadRecentClaimListForUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRecentClaimListForUser(ByVal request As Messages.ClaimsService.LoadRecentClaimListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadRecentClaimListForUser(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadRecentClaimListForUser.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadRelatedTasksForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadRelatedTasksForClaimPersonnel.Request) As Messages.ClaimsService.LoadRelatedTasksForClaimPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRelatedTasksForClaimPersonnel(ByVal request As Messages.ClaimsService.LoadRelatedTasksForClaimPersonnel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadRelatedTasksForClaimPersonnel(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadRelatedTasksForClaimPersonnel.Response

        ''' <summary>
        ''' Synchronous only. SaveRepairShop and the asynchronous-only DeleteRepairShop complete
        ''' this group.
        ''' </summary>
        <OperationContract()>
        Function LoadRepairShopDetails(ByVal request As Messages.ClaimsService.LoadRepairShopDetails.Request) As Messages.ClaimsService.LoadRepairShopDetails.Response

        ''' <summary>
        ''' Paired with Begin/End below; the static-data variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadSalvageAuctions(ByVal request As Messages.ClaimsService.LoadSalvageAuctions.Request) As Messages.ClaimsService.LoadSalvageAuctions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSalvageAuctions(ByVal request As Messages.ClaimsService.LoadSalvageAuctions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSalvageAuctions(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSalvageAuctions.Response

        <OperationContract()>
        Function LoadSalvageAuctionStaticData(ByVal request As Messages.ClaimsService.LoadSalvageAuctionStaticData.Request) As Messages.ClaimsService.LoadSalvageAuctionStaticData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSalvageAuctionStaticData(ByVal request As Messages.ClaimsService.LoadSalvageAuctionStaticData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSalvageAuctionStaticData(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSalvageAuctionStaticData.Response

        ''' <summary>
        ''' If the Begin method below were given OperationContract(AsyncPattern:=True), an
        ''' EndLoadScheduledPaymentCycle returning this Response would have to be added as well.
        ''' Without it, WCF rejects the contract.
        ''' </summary>
        <OperationContract()>
        Function LoadScheduledPaymentCycle(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycle.Request) As Messages.ClaimsService.LoadScheduledPaymentCycle.Response

        ' No End method stands beside this one, so it is no operation of the contract.
        Function BeginLoadScheduledPaymentCycle(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycle.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Synchronous only, like LoadScheduledPaymentCycleTransactions that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadScheduledPaymentCycleList(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycleList.Request) As Messages.ClaimsService.LoadScheduledPaymentCycleList.Response

        <OperationContract()>
        Function LoadScheduledPaymentCycleTransactions(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Request) As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Response

        ''' <summary>
        ''' Paired with Begin/End below; the airport variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function LoadSpecificClaimControlAircraft(ByVal request As Messages.ClaimsService.LoadSpecificClaimControlAircraft.Request) As Messages.ClaimsService.LoadSpecificClaimControlAircraft.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSpecificClaimControlAircraft(ByVal request As Messages.ClaimsService.LoadSpecificClaimControlAircraft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSpecificClaimControlAircraft(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSpecificClaimControlAircraft.Response

        <OperationContract()>
        Function LoadSpecificClaimControlAirport(ByVal request As Messages.ClaimsService.LoadSpecificClaimControlAirport.Request) As Messages.ClaimsService.LoadSpecificClaimControlAirport.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSpecificClaimControlAirport(ByVal request As Messages.ClaimsService.LoadSpecificClaimControlAirport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSpecificClaimControlAirport(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSpecificClaimControlAirport.Response

        ''' <summary>
        ''' This operation and the three after it, through LoadStopPayment, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadSplitTransactions(ByVal request As Messages.ClaimsService.LoadSplitTransactions.Request) As Messages.ClaimsService.LoadSplitTransactions.Response

        <OperationContract()>
        Function LoadSpreadsheetClaimsLinks(ByVal request As Messages.ClaimsService.LoadSpreadsheetClaimsLinks.Request) As Messages.ClaimsService.LoadSpreadsheetClaimsLinks.Response

        <OperationContract()>
        Function LoadStopPayment(ByVal request As Messages.ClaimsService.LoadStopPayment.Request) As Messages.ClaimsService.LoadStopPayment.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LoadStressClaimants(ByVal request As Messages.ClaimsService.LoadStressClaimants.Request) As Messages.ClaimsService.LoadStressClaimants.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadStressClaimants(ByVal request As Messages.ClaimsService.LoadStressClaimants.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadStressClaimants(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadStressClaimants.Response

        <OperationContract()>
        Function LoadStressClaimControl(ByVal request As Messages.ClaimsService.LoadStressClaimControl.Request) As Messages.ClaimsService.LoadStressClaimControl.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadStressClaimControl(ByVal request As Messages.ClaimsService.LoadStressClaimControl.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadStressClaimControl(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadStressClaimControl.Response

        ''' <summary>
        ''' Starts three sub-coverage and sub-exposure loads, each with a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadSubCoverageList(ByVal request As Messages.ClaimsService.LoadSubCoverageList.Request) As Messages.ClaimsService.LoadSubCoverageList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSubCoverageList(ByVal request As Messages.ClaimsService.LoadSubCoverageList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSubCoverageList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSubCoverageList.Response

        <OperationContract()>
        Function LoadSubCoverages(ByVal request As Messages.ClaimsService.LoadSubCoverages.Request) As Messages.ClaimsService.LoadSubCoverages.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSubCoverages(ByVal request As Messages.ClaimsService.LoadSubCoverages.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSubCoverages(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSubCoverages.Response

        <OperationContract()>
        Function LoadSubExposureList(ByVal request As Messages.ClaimsService.LoadSubExposureList.Request) As Messages.ClaimsService.LoadSubExposureList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSubExposureList(ByVal request As Messages.ClaimsService.LoadSubExposureList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadSubExposureList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSubExposureList.Response

        ''' <summary>
        ''' Synchronous only. LoadTransactionDeductibles, which follows, has an asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadTransaction(ByVal request As Messages.ClaimsService.LoadTransaction.Request) As Messages.ClaimsService.LoadTransaction.Response

        <OperationContract()>
        Function LoadTransactionDeductibles(ByVal request As Messages.ClaimsService.LoadTransactionDeductibles.Request) As Messages.ClaimsService.LoadTransactionDeductibles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadTransactionDeductibles(ByVal request As Messages.ClaimsService.LoadTransactionDeductibles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadTransactionDeductibles(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadTransactionDeductibles.Response

        ''' <summary>
        ''' This operation and the next two, through LoadTransactionTypes, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadTransactionList(ByVal request As Messages.ClaimsService.LoadTransactionList.Request) As Messages.ClaimsService.LoadTransactionList.Response

        <OperationContract()>
        Function LoadTransactionPayeeList(ByVal request As Messages.ClaimsService.LoadTransactionPayeeList.Request) As Messages.ClaimsService.LoadTransactionPayeeList.Response

        <OperationContract()>
        Function LoadTransactionTypes(ByVal request As Messages.ClaimsService.LoadTransactionTypes.Request) As Messages.ClaimsService.LoadTransactionTypes.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveVehicleOperator, the matching write operation, has no
        ''' asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadVehicleOperator(ByVal request As Messages.ClaimsService.LoadVehicleOperator.Request) As Messages.ClaimsService.LoadVehicleOperator.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadVehicleOperator(ByVal request As Messages.ClaimsService.LoadVehicleOperator.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadVehicleOperator(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadVehicleOperator.Response

        ''' <summary>
        ''' Starts four witness loads: single and list, each plain and for loss notice. Each has a
        ''' Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function LoadWitness(ByVal request As Messages.ClaimsService.LoadWitness.Request) As Messages.ClaimsService.LoadWitness.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWitness(ByVal request As Messages.ClaimsService.LoadWitness.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadWitness(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadWitness.Response

        <OperationContract()>
        Function LoadWitnessForLossNotice(ByVal request As Messages.ClaimsService.LoadWitnessForLossNotice.Request) As Messages.ClaimsService.LoadWitnessForLossNotice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWitnessForLossNotice(ByVal request As Messages.ClaimsService.LoadWitnessForLossNotice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadWitnessForLossNotice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadWitnessForLossNotice.Response

        <OperationContract()>
        Function LoadWitnessList(ByVal request As Messages.ClaimsService.LoadWitnessList.Request) As Messages.ClaimsService.LoadWitnessList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWitnessList(ByVal request As Messages.ClaimsService.LoadWitnessList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadWitnessList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadWitnessList.Response

        <OperationContract()>
        Function LoadWitnessListForLossNotice(ByVal request As Messages.ClaimsService.LoadWitnessListForLossNotice.Request) As Messages.ClaimsService.LoadWitnessListForLossNotice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWitnessListForLossNotice(ByVal request As Messages.ClaimsService.LoadWitnessListForLossNotice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadWitnessListForLossNotice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadWitnessListForLossNotice.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveXactwareAssignment and VerifyXactwareAssignment,
        ''' further down, are separate operations.
        ''' </summary>
        <OperationContract()>
        Function LoadXactwareAssignment(ByVal request As Messages.ClaimsService.LoadXactwareAssignment.Request) As Messages.ClaimsService.LoadXactwareAssignment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadXactwareAssignment(ByVal request As Messages.ClaimsService.LoadXactwareAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadXactwareAssignment(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadXactwareAssignment.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function LookupDCPolicy(ByVal request As Messages.ClaimsService.LookupDCPolicy.Request) As Messages.ClaimsService.LookupDCPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupDCPolicy(ByVal request As Messages.ClaimsService.LookupDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLookupDCPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.LookupDCPolicy.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for OffsetFeatureDeductible.
        ''' </summary>
        <OperationContract()>
        Function OffsetFeatureDeductible(ByVal request As Messages.ClaimsService.OffsetFeatureDeductible.Request) As Messages.ClaimsService.OffsetFeatureDeductible.Response

        ''' <summary>
        ''' Paired with Begin/End below. OpenClaimRecord, which follows, has no asynchronous form,
        ''' while OpenFeatureRecord does.
        ''' </summary>
        <OperationContract()>
        Function OpenClaimantRecord(ByVal request As Messages.ClaimsService.OpenClaimantRecord.Request) As Messages.ClaimsService.OpenClaimantRecord.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginOpenClaimantRecord(ByVal request As Messages.ClaimsService.OpenClaimantRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndOpenClaimantRecord(ByVal e As IAsyncResult) As Messages.ClaimsService.OpenClaimantRecord.Response

        <OperationContract()>
        Function OpenClaimRecord(ByVal request As Messages.ClaimsService.OpenClaimRecord.Request) As Messages.ClaimsService.OpenClaimRecord.Response

        <OperationContract()>
        Function OpenFeatureRecord(ByVal request As Messages.ClaimsService.OpenFeatureRecord.Request) As Messages.ClaimsService.OpenFeatureRecord.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginOpenFeatureRecord(ByVal request As Messages.ClaimsService.OpenFeatureRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndOpenFeatureRecord(ByVal e As IAsyncResult) As Messages.ClaimsService.OpenFeatureRecord.Response

        ''' <summary>
        ''' The name is used as it stands. ParsePTTOOString is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function ParsePTTOOString(ByVal request As Messages.ClaimsService.ParsePTTOOString.Request) As Messages.ClaimsService.ParsePTTOOString.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ProcessEOPSubro(ByVal request As Messages.ClaimsService.ProcessEOPSubro.Request) As Messages.ClaimsService.ProcessEOPSubro.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessEOPSubro(ByVal request As Messages.ClaimsService.ProcessEOPSubro.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessEOPSubro(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessEOPSubro.Response

        ''' <summary>
        ''' Each of these processing operations that has a StreamReader variant declares it as a
        ''' separate operation. The variant has its own Request, Response and Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessISOClaimSearchErrorFile(ByVal request As Messages.ClaimsService.ProcessISOClaimSearchErrorFile.Request) As Messages.ClaimsService.ProcessISOClaimSearchErrorFile.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessISOClaimSearchErrorFile(ByVal request As Messages.ClaimsService.ProcessISOClaimSearchErrorFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessISOClaimSearchErrorFile(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessISOClaimSearchErrorFile.Response

        ''' <summary>
        ''' A separate operation from the one above, not an overload. WCF forbids two operations
        ''' with the same name, so the variant needs its own method name.
        ''' </summary>
        <OperationContract()>
        Function ProcessISOClaimSearchErrorFileStreamReader(ByVal request As Messages.ClaimsService.ProcessISOClaimSearchErrorFileStreamReader.Request) As Messages.ClaimsService.ProcessISOClaimSearchErrorFileStreamReader.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessISOClaimSearchErrorFileStreamReader(ByVal request As Messages.ClaimsService.ProcessISOClaimSearchErrorFileStreamReader.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessISOClaimSearchErrorFileStreamReader(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessISOClaimSearchErrorFileStreamReader.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ProcessMedicareClaimFileResults(ByVal request As Messages.ClaimsService.ProcessMedicareClaimFileResults.Request) As Messages.ClaimsService.ProcessMedicareClaimFileResults.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMedicareClaimFileResults(ByVal request As Messages.ClaimsService.ProcessMedicareClaimFileResults.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessMedicareClaimFileResults(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessMedicareClaimFileResults.Response

        <OperationContract()>
        Function ProcessMedicareClaimFileResultsStreamReader(ByVal request As Messages.ClaimsService.ProcessMedicareClaimFileResultsStreamReader.Request) As Messages.ClaimsService.ProcessMedicareClaimFileResultsStreamReader.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMedicareClaimFileResultsStreamReader(ByVal request As Messages.ClaimsService.ProcessMedicareClaimFileResultsStreamReader.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessMedicareClaimFileResultsStreamReader(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessMedicareClaimFileResultsStreamReader.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ProcessMedicareQueryResults(ByVal request As Messages.ClaimsService.ProcessMedicareQueryResults.Request) As Messages.ClaimsService.ProcessMedicareQueryResults.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMedicareQueryResults(ByVal request As Messages.ClaimsService.ProcessMedicareQueryResults.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessMedicareQueryResults(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessMedicareQueryResults.Response

        <OperationContract()>
        Function ProcessMedicareQueryResultsStreamReader(ByVal request As Messages.ClaimsService.ProcessMedicareQueryResultsStreamReader.Request) As Messages.ClaimsService.ProcessMedicareQueryResultsStreamReader.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMedicareQueryResultsStreamReader(ByVal request As Messages.ClaimsService.ProcessMedicareQueryResultsStreamReader.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessMedicareQueryResultsStreamReader(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessMedicareQueryResultsStreamReader.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ProcessSalvageAuctionNotification(ByVal request As Messages.ClaimsService.ProcessSalvageAuctionNotification.Request) As Messages.ClaimsService.ProcessSalvageAuctionNotification.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessSalvageAuctionNotification(ByVal request As Messages.ClaimsService.ProcessSalvageAuctionNotification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessSalvageAuctionNotification(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessSalvageAuctionNotification.Response

        ''' <summary>
        ''' Synchronous only, while its StreamReader variant that follows also has a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessSubroNotes(ByVal request As Messages.ClaimsService.ProcessSubroNotes.Request) As Messages.ClaimsService.ProcessSubroNotes.Response

        <OperationContract()>
        Function ProcessSubroNotesStreamReader(ByVal request As Messages.ClaimsService.ProcessSubroNotesStreamReader.Request) As Messages.ClaimsService.ProcessSubroNotesStreamReader.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessSubroNotesStreamReader(ByVal request As Messages.ClaimsService.ProcessSubroNotesStreamReader.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessSubroNotesStreamReader(ByVal e As IAsyncResult) As Messages.ClaimsService.ProcessSubroNotesStreamReader.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function QueryPayeeList(ByVal request As Messages.ClaimsService.QueryPayeeList.Request) As Messages.ClaimsService.QueryPayeeList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginQueryPayeeList(ByVal request As Messages.ClaimsService.QueryPayeeList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndQueryPayeeList(ByVal e As IAsyncResult) As Messages.ClaimsService.QueryPayeeList.Response

        ''' <summary>
        ''' This operation and the five after it, through SaveAdjustedCoverages, are synchronous
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function RefreshFinancials(ByVal request As Messages.ClaimsService.RefreshFinancials.Request) As Messages.ClaimsService.RefreshFinancials.Response

        <OperationContract()>
        Function ReinstateVoidTransaction(ByVal request As Messages.ClaimsService.ReinstateVoidTransaction.Request) As Messages.ClaimsService.ReinstateVoidTransaction.Response

        <OperationContract()>
        Function ReinterpretDeductibles(ByVal request As Messages.ClaimsService.ReinterpretDeductibles.Request) As Messages.ClaimsService.ReinterpretDeductibles.Response

        <OperationContract()>
        Function ReissueTransaction(ByVal request As Messages.ClaimsService.ReissueTransaction.Request) As Messages.ClaimsService.ReissueTransaction.Response

        <OperationContract()>
        Function RequestAppraiser(ByVal request As Messages.ClaimsService.RequestAppraiser.Request) As Messages.ClaimsService.RequestAppraiser.Response

        <OperationContract()>
        Function SaveAdjustedCoverages(ByVal request As Messages.ClaimsService.SaveAdjustedCoverages.Request) As Messages.ClaimsService.SaveAdjustedCoverages.Response

        ''' <summary>
        ''' Starts the save operations. Whether one has a Begin/End pair is shown by the
        ''' declarations under its name. This one has a pair.
        ''' </summary>
        <OperationContract()>
        Function SaveAdjuster(ByVal request As Messages.ClaimsService.SaveAdjuster.Request) As Messages.ClaimsService.SaveAdjuster.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAdjuster(ByVal request As Messages.ClaimsService.SaveAdjuster.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveAdjuster(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveAdjuster.Response

        <OperationContract()>
        Function SaveAircraftOperator(ByVal request As Messages.ClaimsService.SaveAircraftOperator.Request) As Messages.ClaimsService.SaveAircraftOperator.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAircraftOperator(ByVal request As Messages.ClaimsService.SaveAircraftOperator.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveAircraftOperator(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveAircraftOperator.Response

        <OperationContract()>
        Function SaveAppraiser(ByVal request As Messages.ClaimsService.SaveAppraiser.Request) As Messages.ClaimsService.SaveAppraiser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAppraiser(ByVal request As Messages.ClaimsService.SaveAppraiser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveAppraiser(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveAppraiser.Response

        ''' <summary>
        ''' Synchronous only, like SaveBuildPTTOO that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveAssignment(ByVal request As Messages.ClaimsService.SaveAssignment.Request) As Messages.ClaimsService.SaveAssignment.Response

        <OperationContract()>
        Function SaveBuildPTTOO(ByVal request As Messages.ClaimsService.SaveBuildPTTOO.Request) As Messages.ClaimsService.SaveBuildPTTOO.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveCareProvider(ByVal request As Messages.ClaimsService.SaveCareProvider.Request) As Messages.ClaimsService.SaveCareProvider.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCareProvider(ByVal request As Messages.ClaimsService.SaveCareProvider.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveCareProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveCareProvider.Response

        <OperationContract()>
        Function SaveCarrier(ByVal request As Messages.ClaimsService.SaveCarrier.Request) As Messages.ClaimsService.SaveCarrier.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCarrier(ByVal request As Messages.ClaimsService.SaveCarrier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveCarrier(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveCarrier.Response

        <OperationContract()>
        Function SaveCatastrophe(ByVal request As Messages.ClaimsService.SaveCatastrophe.Request) As Messages.ClaimsService.SaveCatastrophe.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCatastrophe(ByVal request As Messages.ClaimsService.SaveCatastrophe.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveCatastrophe(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveCatastrophe.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveClaimantVehicleNum, which follows, has no asynchronous
        ''' form.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimantAircraftNum(ByVal request As Messages.ClaimsService.SaveClaimantAircraftNum.Request) As Messages.ClaimsService.SaveClaimantAircraftNum.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimantAircraftNum(ByVal request As Messages.ClaimsService.SaveClaimantAircraftNum.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimantAircraftNum(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimantAircraftNum.Response

        <OperationContract()>
        Function SaveClaimantVehicleNum(ByVal request As Messages.ClaimsService.SaveClaimantVehicleNum.Request) As Messages.ClaimsService.SaveClaimantVehicleNum.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveClaimAppraisalCCC, which follows, is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimAppraisalACD(ByVal request As Messages.ClaimsService.SaveClaimAppraisalACD.Request) As Messages.ClaimsService.SaveClaimAppraisalACD.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimAppraisalACD(ByVal request As Messages.ClaimsService.SaveClaimAppraisalACD.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimAppraisalACD(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimAppraisalACD.Response

        <OperationContract()>
        Function SaveClaimAppraisalCCC(ByVal request As Messages.ClaimsService.SaveClaimAppraisalCCC.Request) As Messages.ClaimsService.SaveClaimAppraisalCCC.Response

        <OperationContract()>
        Function SaveClaimContractor(ByVal request As Messages.ClaimsService.SaveClaimContractor.Request) As Messages.ClaimsService.SaveClaimContractor.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimContractor(ByVal request As Messages.ClaimsService.SaveClaimContractor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimContractor(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimContractor.Response

        ''' <summary>
        ''' Starts the aircraft and airport claim-control saves. All six have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimControlAircraftAIs(ByVal request As Messages.ClaimsService.SaveClaimControlAircraftAIs.Request) As Messages.ClaimsService.SaveClaimControlAircraftAIs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAircraftAIs(ByVal request As Messages.ClaimsService.SaveClaimControlAircraftAIs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAircraftAIs(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircraftAIs.Response

        <OperationContract()>
        Function SaveClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Request) As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAircraftAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Response

        <OperationContract()>
        Function SaveClaimControlAircrafts(ByVal request As Messages.ClaimsService.SaveClaimControlAircrafts.Request) As Messages.ClaimsService.SaveClaimControlAircrafts.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAircrafts(ByVal request As Messages.ClaimsService.SaveClaimControlAircrafts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAircrafts(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircrafts.Response

        <OperationContract()>
        Function SaveClaimControlAirportAIs(ByVal request As Messages.ClaimsService.SaveClaimControlAirportAIs.Request) As Messages.ClaimsService.SaveClaimControlAirportAIs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAirportAIs(ByVal request As Messages.ClaimsService.SaveClaimControlAirportAIs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAirportAIs(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirportAIs.Response

        <OperationContract()>
        Function SaveClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Request) As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAirportAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Response

        <OperationContract()>
        Function SaveClaimControlAirports(ByVal request As Messages.ClaimsService.SaveClaimControlAirports.Request) As Messages.ClaimsService.SaveClaimControlAirports.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlAirports(ByVal request As Messages.ClaimsService.SaveClaimControlAirports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlAirports(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirports.Response

        ''' <summary>
        ''' Synchronous only. SaveClaimControlPropertyAppraisal, which follows, does have an
        ''' asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimControlProperties(ByVal request As Messages.ClaimsService.SaveClaimControlProperties.Request) As Messages.ClaimsService.SaveClaimControlProperties.Response

        <OperationContract()>
        Function SaveClaimControlPropertyAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlPropertyAppraisal.Request) As Messages.ClaimsService.SaveClaimControlPropertyAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlPropertyAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlPropertyAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlPropertyAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlPropertyAppraisal.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimControlScreenData(ByVal request As Messages.ClaimsService.SaveClaimControlScreenData.Request) As Messages.ClaimsService.SaveClaimControlScreenData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlScreenData(ByVal request As Messages.ClaimsService.SaveClaimControlScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlScreenData(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlScreenData.Response

        <OperationContract()>
        Function SaveClaimControlVehicleAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlVehicleAppraisal.Request) As Messages.ClaimsService.SaveClaimControlVehicleAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimControlVehicleAppraisal(ByVal request As Messages.ClaimsService.SaveClaimControlVehicleAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimControlVehicleAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlVehicleAppraisal.Response

        ''' <summary>
        ''' SaveClaimControlVehicles and SaveClaimDOI are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimControlVehicles(ByVal request As Messages.ClaimsService.SaveClaimControlVehicles.Request) As Messages.ClaimsService.SaveClaimControlVehicles.Response

        <OperationContract()>
        Function SaveClaimDOI(ByVal request As Messages.ClaimsService.SaveClaimDOI.Request) As Messages.ClaimsService.SaveClaimDOI.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimExposure(ByVal request As Messages.ClaimsService.SaveClaimExposure.Request) As Messages.ClaimsService.SaveClaimExposure.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimExposure(ByVal request As Messages.ClaimsService.SaveClaimExposure.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimExposure(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimExposure.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimFirm(ByVal request As Messages.ClaimsService.SaveClaimFirm.Request) As Messages.ClaimsService.SaveClaimFirm.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimFirm(ByVal request As Messages.ClaimsService.SaveClaimFirm.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimFirm(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimFirm.Response

        <OperationContract()>
        Function SaveClaimFirmAttorney(ByVal request As Messages.ClaimsService.SaveClaimFirmAttorney.Request) As Messages.ClaimsService.SaveClaimFirmAttorney.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimFirmAttorney(ByVal request As Messages.ClaimsService.SaveClaimFirmAttorney.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimFirmAttorney(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimFirmAttorney.Response

        ''' <summary>
        ''' This operation and the next four, through SaveClaimOffice, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimFirstPartySubrogations(ByVal request As Messages.ClaimsService.SaveClaimFirstPartySubrogations.Request) As Messages.ClaimsService.SaveClaimFirstPartySubrogations.Response

        <OperationContract()>
        Function SaveClaimLossTypesVersion(ByVal request As Messages.ClaimsService.SaveClaimLossTypesVersion.Request) As Messages.ClaimsService.SaveClaimLossTypesVersion.Response

        <OperationContract()>
        Function SaveClaimNegotiation(ByVal request As Messages.ClaimsService.SaveClaimNegotiation.Request) As Messages.ClaimsService.SaveClaimNegotiation.Response

        <OperationContract()>
        Function SaveClaimNumberFields(ByVal request As Messages.ClaimsService.SaveClaimNumberFields.Request) As Messages.ClaimsService.SaveClaimNumberFields.Response

        <OperationContract()>
        Function SaveClaimOffice(ByVal request As Messages.ClaimsService.SaveClaimOffice.Request) As Messages.ClaimsService.SaveClaimOffice.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimPayeeChangeReason(ByVal request As Messages.ClaimsService.SaveClaimPayeeChangeReason.Request) As Messages.ClaimsService.SaveClaimPayeeChangeReason.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveClaimPayeeChangeReason(ByVal request As Messages.ClaimsService.SaveClaimPayeeChangeReason.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveClaimPayeeChangeReason(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveClaimPayeeChangeReason.Response

        ''' <summary>
        ''' This operation and the next three, through SaveClaimTrackingTypesVersion, are
        ''' synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimPayeePhrase(ByVal request As Messages.ClaimsService.SaveClaimPayeePhrase.Request) As Messages.ClaimsService.SaveClaimPayeePhrase.Response

        <OperationContract()>
        Function SaveClaimPersonnel(ByVal request As Messages.ClaimsService.SaveClaimPersonnel.Request) As Messages.ClaimsService.SaveClaimPersonnel.Response

        <OperationContract()>
        Function SaveClaimPIPNegotiation(ByVal request As Messages.ClaimsService.SaveClaimPIPNegotiation.Request) As Messages.ClaimsService.SaveClaimPIPNegotiation.Response

        <OperationContract()>
        Function SaveClaimTrackingTypesVersion(ByVal request As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Request) As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveDashboardTemplate(ByVal request As Messages.ClaimsService.SaveDashboardTemplate.Request) As Messages.ClaimsService.SaveDashboardTemplate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDashboardTemplate(ByVal request As Messages.ClaimsService.SaveDashboardTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveDashboardTemplate(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveDashboardTemplate.Response

        <OperationContract()>
        Function SaveDCPolicy(ByVal request As Messages.ClaimsService.SaveDCPolicy.Request) As Messages.ClaimsService.SaveDCPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDCPolicy(ByVal request As Messages.ClaimsService.SaveDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveDCPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveDCPolicy.Response

        ''' <summary>
        ''' Paired with Begin/End below; the police variant follows with the same layout.
        ''' </summary>
        <OperationContract()>
        Function SaveDeptClaimFire(ByVal request As Messages.ClaimsService.SaveDeptClaimFire.Request) As Messages.ClaimsService.SaveDeptClaimFire.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDeptClaimFire(ByVal request As Messages.ClaimsService.SaveDeptClaimFire.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveDeptClaimFire(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveDeptClaimFire.Response

        <OperationContract()>
        Function SaveDeptClaimPolice(ByVal request As Messages.ClaimsService.SaveDeptClaimPolice.Request) As Messages.ClaimsService.SaveDeptClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDeptClaimPolice(ByVal request As Messages.ClaimsService.SaveDeptClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveDeptClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveDeptClaimPolice.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for SaveExplanationOfBenefits.
        ''' </summary>
        <OperationContract()>
        Function SaveExplanationOfBenefits(ByVal request As Messages.ClaimsService.SaveExplanationOfBenefits.Request) As Messages.ClaimsService.SaveExplanationOfBenefits.Response

        ''' <summary>
        ''' Paired with Begin/End below, as are the SaveFeatureDefault and SaveInitialReserve
        ''' operations that follow.
        ''' </summary>
        <OperationContract()>
        Function SaveFeature(ByVal request As Messages.ClaimsService.SaveFeature.Request) As Messages.ClaimsService.SaveFeature.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveFeature(ByVal request As Messages.ClaimsService.SaveFeature.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveFeature(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveFeature.Response

        <OperationContract()>
        Function SaveFeatureDefault(ByVal request As Messages.ClaimsService.SaveFeatureDefault.Request) As Messages.ClaimsService.SaveFeatureDefault.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveFeatureDefault(ByVal request As Messages.ClaimsService.SaveFeatureDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveFeatureDefault(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveFeatureDefault.Response

        <OperationContract()>
        Function SaveInitialReserve(ByVal request As Messages.ClaimsService.SaveInitialReserve.Request) As Messages.ClaimsService.SaveInitialReserve.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveInitialReserve(ByVal request As Messages.ClaimsService.SaveInitialReserve.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveInitialReserve.Response

        ''' <summary>
        ''' SaveInitialTransactions and SaveInitialTransactionsAll are separate operations with
        ''' separate Request types, each with its own asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveInitialTransactions(ByVal request As Messages.ClaimsService.SaveInitialTransactions.Request) As Messages.ClaimsService.SaveInitialTransactions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveInitialTransactions(ByVal request As Messages.ClaimsService.SaveInitialTransactions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveInitialTransactions(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveInitialTransactions.Response

        <OperationContract()>
        Function SaveInitialTransactionsAll(ByVal request As Messages.ClaimsService.SaveInitialTransactionsAll.Request) As Messages.ClaimsService.SaveInitialTransactionsAll.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveInitialTransactionsAll(ByVal request As Messages.ClaimsService.SaveInitialTransactionsAll.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveInitialTransactionsAll(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveInitialTransactionsAll.Response

        ''' <summary>
        ''' Paired with Begin/End below. SaveLitigation, which follows, is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveLevy(ByVal request As Messages.ClaimsService.SaveLevy.Request) As Messages.ClaimsService.SaveLevy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveLevy(ByVal request As Messages.ClaimsService.SaveLevy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveLevy(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveLevy.Response

        <OperationContract()>
        Function SaveLitigation(ByVal request As Messages.ClaimsService.SaveLitigation.Request) As Messages.ClaimsService.SaveLitigation.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveMedicalBillDetail(ByVal request As Messages.ClaimsService.SaveMedicalBillDetail.Request) As Messages.ClaimsService.SaveMedicalBillDetail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMedicalBillDetail(ByVal request As Messages.ClaimsService.SaveMedicalBillDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveMedicalBillDetail(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveMedicalBillDetail.Response

        ''' <summary>
        ''' Synchronous only, unlike SaveMedicalProvider that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveMedicalFacility(ByVal request As Messages.ClaimsService.SaveMedicalFacility.Request) As Messages.ClaimsService.SaveMedicalFacility.Response

        <OperationContract()>
        Function SaveMedicalProvider(ByVal request As Messages.ClaimsService.SaveMedicalProvider.Request) As Messages.ClaimsService.SaveMedicalProvider.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMedicalProvider(ByVal request As Messages.ClaimsService.SaveMedicalProvider.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveMedicalProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveMedicalProvider.Response

        ''' <summary>
        ''' Paired with Begin/End below. The matching delete,
        ''' DeleteMedicalProviderMedicalFacilityLink, has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function SaveMedicalProviderMedicalFacilityLink(ByVal request As Messages.ClaimsService.SaveMedicalProviderMedicalFacilityLink.Request) As Messages.ClaimsService.SaveMedicalProviderMedicalFacilityLink.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMedicalProviderMedicalFacilityLink(ByVal request As Messages.ClaimsService.SaveMedicalProviderMedicalFacilityLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveMedicalProviderMedicalFacilityLink(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveMedicalProviderMedicalFacilityLink.Response

        <OperationContract()>
        Function SaveMedicalTreatment(ByVal request As Messages.ClaimsService.SaveMedicalTreatment.Request) As Messages.ClaimsService.SaveMedicalTreatment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMedicalTreatment(ByVal request As Messages.ClaimsService.SaveMedicalTreatment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveMedicalTreatment(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveMedicalTreatment.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveMedicareResponsibleReportingEntityCodeConfig(ByVal request As Messages.ClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig.Request) As Messages.ClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMedicareResponsibleReportingEntityCodeConfig(ByVal request As Messages.ClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveMedicareResponsibleReportingEntityCodeConfig(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for SaveNotifyUnderwritingDetail.
        ''' </summary>
        <OperationContract()>
        Function SaveNotifyUnderwritingDetail(ByVal request As Messages.ClaimsService.SaveNotifyUnderwritingDetail.Request) As Messages.ClaimsService.SaveNotifyUnderwritingDetail.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveOfficerClaimPolice(ByVal request As Messages.ClaimsService.SaveOfficerClaimPolice.Request) As Messages.ClaimsService.SaveOfficerClaimPolice.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveOfficerClaimPolice(ByVal request As Messages.ClaimsService.SaveOfficerClaimPolice.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveOfficerClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveOfficerClaimPolice.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SavePayee(ByVal request As Messages.ClaimsService.SavePayee.Request) As Messages.ClaimsService.SavePayee.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePayee(ByVal request As Messages.ClaimsService.SavePayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSavePayee(ByVal e As IAsyncResult) As Messages.ClaimsService.SavePayee.Response

        <OperationContract()>
        Function SaveRecentClaimForUser(ByVal request As Messages.ClaimsService.SaveRecentClaimForUser.Request) As Messages.ClaimsService.SaveRecentClaimForUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveRecentClaimForUser(ByVal request As Messages.ClaimsService.SaveRecentClaimForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveRecentClaimForUser(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveRecentClaimForUser.Response

        ''' <summary>
        ''' Paired with Begin/End below. This pair sits beside the asynchronous-only
        ''' DeleteRepairShop.
        ''' </summary>
        <OperationContract()>
        Function SaveRepairShop(ByVal request As Messages.ClaimsService.SaveRepairShop.Request) As Messages.ClaimsService.SaveRepairShop.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveRepairShop(ByVal request As Messages.ClaimsService.SaveRepairShop.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveRepairShop(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveRepairShop.Response

        <OperationContract()>
        Function SaveSalvageAuction(ByVal request As Messages.ClaimsService.SaveSalvageAuction.Request) As Messages.ClaimsService.SaveSalvageAuction.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSalvageAuction(ByVal request As Messages.ClaimsService.SaveSalvageAuction.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveSalvageAuction(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveSalvageAuction.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for SaveScheduledPaymentCycle.
        ''' </summary>
        <OperationContract()>
        Function SaveScheduledPaymentCycle(ByVal request As Messages.ClaimsService.SaveScheduledPaymentCycle.Request) As Messages.ClaimsService.SaveScheduledPaymentCycle.Response

        ''' <summary>
        ''' SaveSecondaryTransactions and its All variant are separate operations, each with a
        ''' Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function SaveSecondaryTransactions(ByVal request As Messages.ClaimsService.SaveSecondaryTransactions.Request) As Messages.ClaimsService.SaveSecondaryTransactions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSecondaryTransactions(ByVal request As Messages.ClaimsService.SaveSecondaryTransactions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveSecondaryTransactions(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveSecondaryTransactions.Response

        <OperationContract()>
        Function SaveSecondaryTransactionsAll(ByVal request As Messages.ClaimsService.SaveSecondaryTransactionsAll.Request) As Messages.ClaimsService.SaveSecondaryTransactionsAll.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSecondaryTransactionsAll(ByVal request As Messages.ClaimsService.SaveSecondaryTransactionsAll.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveSecondaryTransactionsAll(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveSecondaryTransactionsAll.Response

        ''' <summary>
        ''' This operation and the four after it, through SaveVehicleOperator, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SaveSplitTransactions(ByVal request As Messages.ClaimsService.SaveSplitTransactions.Request) As Messages.ClaimsService.SaveSplitTransactions.Response

        <OperationContract()>
        Function SaveSpreadsheetClaimsLinks(ByVal request As Messages.ClaimsService.SaveSpreadsheetClaimsLinks.Request) As Messages.ClaimsService.SaveSpreadsheetClaimsLinks.Response

        <OperationContract()>
        Function SaveStateSubroPercentage(ByVal request As Messages.ClaimsService.SaveStateSubroPercentage.Request) As Messages.ClaimsService.SaveStateSubroPercentage.Response

        <OperationContract()>
        Function SaveStopPaymentData(ByVal request As Messages.ClaimsService.SaveStopPaymentData.Request) As Messages.ClaimsService.SaveStopPaymentData.Response

        <OperationContract()>
        Function SaveTransaction(ByVal request As Messages.ClaimsService.SaveTransaction.Request) As Messages.ClaimsService.SaveTransaction.Response

        <OperationContract()>
        Function SaveVehicleOperator(ByVal request As Messages.ClaimsService.SaveVehicleOperator.Request) As Messages.ClaimsService.SaveVehicleOperator.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SaveWitness(ByVal request As Messages.ClaimsService.SaveWitness.Request) As Messages.ClaimsService.SaveWitness.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveWitness(ByVal request As Messages.ClaimsService.SaveWitness.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveWitness(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveWitness.Response

        <OperationContract()>
        Function SaveXactwareAssignment(ByVal request As Messages.ClaimsService.SaveXactwareAssignment.Request) As Messages.ClaimsService.SaveXactwareAssignment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveXactwareAssignment(ByVal request As Messages.ClaimsService.SaveXactwareAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveXactwareAssignment(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveXactwareAssignment.Response

        ''' <summary>
        ''' Synchronous only; it is a separate operation from SearchClaims, with its own Search
        ''' message types.
        ''' </summary>
        <OperationContract()>
        Function Search(ByVal request As Messages.ClaimsService.Search.Request) As Messages.ClaimsService.Search.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SearchClaims(ByVal request As Messages.ClaimsService.SearchClaims.Request) As Messages.ClaimsService.SearchClaims.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSearchClaims(ByVal request As Messages.ClaimsService.SearchClaims.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSearchClaims(ByVal e As IAsyncResult) As Messages.ClaimsService.SearchClaims.Response

        ''' <summary>
        ''' Synchronous only, like SelectAppraiser that follows.
        ''' </summary>
        <OperationContract()>
        Function SearchForDuplicateClaims(ByVal request As Messages.ClaimsService.SearchForDuplicateClaims.Request) As Messages.ClaimsService.SearchForDuplicateClaims.Response

        <OperationContract()>
        Function SelectAppraiser(ByVal request As Messages.ClaimsService.SelectAppraiser.Request) As Messages.ClaimsService.SelectAppraiser.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function SendDCTask(ByVal request As Messages.ClaimsService.SendDCTask.Request) As Messages.ClaimsService.SendDCTask.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSendDCTask(ByVal request As Messages.ClaimsService.SendDCTask.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSendDCTask(ByVal e As IAsyncResult) As Messages.ClaimsService.SendDCTask.Response

        ''' <summary>
        ''' Both SetOutOfOfficeForPersonnel and SetPaymentAmount are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function SetOutOfOfficeForPersonnel(ByVal request As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Request) As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Response

        <OperationContract()>
        Function SetPaymentAmount(ByVal request As Messages.ClaimsService.SetPaymentAmount.Request) As Messages.ClaimsService.SetPaymentAmount.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function UpdateClaimSubmission(ByVal request As Messages.ClaimsService.UpdateClaimSubmission.Request) As Messages.ClaimsService.UpdateClaimSubmission.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateClaimSubmission(ByVal request As Messages.ClaimsService.UpdateClaimSubmission.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateClaimSubmission(ByVal e As IAsyncResult) As Messages.ClaimsService.UpdateClaimSubmission.Response

        <OperationContract()>
        Function UpdateDeductibles(ByVal request As Messages.ClaimsService.UpdateDeductibles.Request) As Messages.ClaimsService.UpdateDeductibles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateDeductibles(ByVal request As Messages.ClaimsService.UpdateDeductibles.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateDeductibles(ByVal e As IAsyncResult) As Messages.ClaimsService.UpdateDeductibles.Response

        ''' <summary>
        ''' This operation and the next two, through UpdateMedicalTreatmentSummary, are synchronous
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function UpdateFeature(ByVal request As Messages.ClaimsService.UpdateFeature.Request) As Messages.ClaimsService.UpdateFeature.Response

        <OperationContract()>
        Function UpdateFeaturesForPolicyCoverageChanges(ByVal request As Messages.ClaimsService.UpdateFeaturesForPolicyCoverageChanges.Request) As Messages.ClaimsService.UpdateFeaturesForPolicyCoverageChanges.Response

        <OperationContract()>
        Function UpdateMedicalTreatmentSummary(ByVal request As Messages.ClaimsService.UpdateMedicalTreatmentSummary.Request) As Messages.ClaimsService.UpdateMedicalTreatmentSummary.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function UpdatePayeeSubType(ByVal request As Messages.ClaimsService.UpdatePayeeSubType.Request) As Messages.ClaimsService.UpdatePayeeSubType.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdatePayeeSubType(ByVal request As Messages.ClaimsService.UpdatePayeeSubType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdatePayeeSubType(ByVal e As IAsyncResult) As Messages.ClaimsService.UpdatePayeeSubType.Response

        ''' <summary>
        ''' This operation and the next three, through UpdateTransaction, are synchronous only.
        ''' </summary>
        <OperationContract()>
        Function UpdateReissue(ByVal request As Messages.ClaimsService.UpdateReissue.Request) As Messages.ClaimsService.UpdateReissue.Response

        <OperationContract()>
        Function UpdateSplitTransactionAmount(ByVal request As Messages.ClaimsService.UpdateSplitTransactionAmount.Request) As Messages.ClaimsService.UpdateSplitTransactionAmount.Response

        <OperationContract()>
        Function UpdateStopPaymentStatus(ByVal request As Messages.ClaimsService.UpdateStopPaymentStatus.Request) As Messages.ClaimsService.UpdateStopPaymentStatus.Response

        <OperationContract()>
        Function UpdateTransaction(ByVal request As Messages.ClaimsService.UpdateTransaction.Request) As Messages.ClaimsService.UpdateTransaction.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function UpdateWorkflowTypeForClaimClosure(ByVal request As Messages.ClaimsService.UpdateWorkflowTypeForClaimClosure.Request) As Messages.ClaimsService.UpdateWorkflowTypeForClaimClosure.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateWorkflowTypeForClaimClosure(ByVal request As Messages.ClaimsService.UpdateWorkflowTypeForClaimClosure.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateWorkflowTypeForClaimClosure(ByVal e As IAsyncResult) As Messages.ClaimsService.UpdateWorkflowTypeForClaimClosure.Response

        ''' <summary>
        ''' Starts the Validate operations. Whether one has a Begin/End pair is shown by the
        ''' declarations under its name. This one has a pair.
        ''' </summary>
        <OperationContract()>
        Function Validate3rdParty(ByVal request As Messages.ClaimsService.Validate3rdParty.Request) As Messages.ClaimsService.Validate3rdParty.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidate3rdParty(ByVal request As Messages.ClaimsService.Validate3rdParty.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidate3rdParty(ByVal e As IAsyncResult) As Messages.ClaimsService.Validate3rdParty.Response

        <OperationContract()>
        Function ValidateAndAssignDefaultSubroAdjuster(ByVal request As Messages.ClaimsService.ValidateAndAssignDefaultSubroAdjuster.Request) As Messages.ClaimsService.ValidateAndAssignDefaultSubroAdjuster.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateAndAssignDefaultSubroAdjuster(ByVal request As Messages.ClaimsService.ValidateAndAssignDefaultSubroAdjuster.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateAndAssignDefaultSubroAdjuster(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateAndAssignDefaultSubroAdjuster.Response

        ''' <summary>
        ''' Synchronous only, unlike ValidateClaimant that follows.
        ''' </summary>
        <OperationContract()>
        Function ValidateBuildPTTOO(ByVal request As Messages.ClaimsService.ValidateBuildPTTOO.Request) As Messages.ClaimsService.ValidateBuildPTTOO.Response

        <OperationContract()>
        Function ValidateClaimant(ByVal request As Messages.ClaimsService.ValidateClaimant.Request) As Messages.ClaimsService.ValidateClaimant.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimant(ByVal request As Messages.ClaimsService.ValidateClaimant.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimant(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimant.Response

        <OperationContract()>
        Function ValidateClaimClosure(ByVal request As Messages.ClaimsService.ValidateClaimClosure.Request) As Messages.ClaimsService.ValidateClaimClosure.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimClosure(ByVal request As Messages.ClaimsService.ValidateClaimClosure.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimClosure(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimClosure.Response

        ''' <summary>
        ''' Starts the claim-control validations. The aircraft, airport and property ones have
        ''' Begin/End pairs; the vehicle one has none.
        ''' </summary>
        <OperationContract()>
        Function ValidateClaimControlAircraft(ByVal request As Messages.ClaimsService.ValidateClaimControlAircraft.Request) As Messages.ClaimsService.ValidateClaimControlAircraft.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimControlAircraft(ByVal request As Messages.ClaimsService.ValidateClaimControlAircraft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimControlAircraft(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAircraft.Response

        <OperationContract()>
        Function ValidateClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Request) As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimControlAircraftAppraisal(ByVal request As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimControlAircraftAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Response

        <OperationContract()>
        Function ValidateClaimControlAirport(ByVal request As Messages.ClaimsService.ValidateClaimControlAirport.Request) As Messages.ClaimsService.ValidateClaimControlAirport.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimControlAirport(ByVal request As Messages.ClaimsService.ValidateClaimControlAirport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimControlAirport(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAirport.Response

        <OperationContract()>
        Function ValidateClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Request) As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimControlAirportAppraisal(ByVal request As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimControlAirportAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Response

        <OperationContract()>
        Function ValidateClaimControlProperty(ByVal request As Messages.ClaimsService.ValidateClaimControlProperty.Request) As Messages.ClaimsService.ValidateClaimControlProperty.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimControlProperty(ByVal request As Messages.ClaimsService.ValidateClaimControlProperty.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimControlProperty(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlProperty.Response

        <OperationContract()>
        Function ValidateClaimControlVehicle(ByVal request As Messages.ClaimsService.ValidateClaimControlVehicle.Request) As Messages.ClaimsService.ValidateClaimControlVehicle.Response

        ''' <summary>
        ''' Paired with Begin/End below. ValidatePartialClaimNumber, further down, takes its own
        ''' Request.
        ''' </summary>
        <OperationContract()>
        Function ValidateClaimNumber(ByVal request As Messages.ClaimsService.ValidateClaimNumber.Request) As Messages.ClaimsService.ValidateClaimNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateClaimNumber(ByVal request As Messages.ClaimsService.ValidateClaimNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateClaimNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateClaimNumber.Response

        ''' <summary>
        ''' Synchronous only; no Begin/End pair is declared for ValidateConstant.
        ''' </summary>
        <OperationContract()>
        Function ValidateConstant(ByVal request As Messages.ClaimsService.ValidateConstant.Request) As Messages.ClaimsService.ValidateConstant.Response

        ''' <summary>
        ''' Starts the loss-notice validations. All four have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
        Function ValidateLossNoticeAircraft(ByVal request As Messages.ClaimsService.ValidateLossNoticeAircraft.Request) As Messages.ClaimsService.ValidateLossNoticeAircraft.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateLossNoticeAircraft(ByVal request As Messages.ClaimsService.ValidateLossNoticeAircraft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateLossNoticeAircraft(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAircraft.Response

        <OperationContract()>
        Function ValidateLossNoticeAircraftAppraisal(ByVal request As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Request) As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateLossNoticeAircraftAppraisal(ByVal request As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateLossNoticeAircraftAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Response

        <OperationContract()>
        Function ValidateLossNoticeAirport(ByVal request As Messages.ClaimsService.ValidateLossNoticeAirport.Request) As Messages.ClaimsService.ValidateLossNoticeAirport.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateLossNoticeAirport(ByVal request As Messages.ClaimsService.ValidateLossNoticeAirport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateLossNoticeAirport(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAirport.Response

        <OperationContract()>
        Function ValidateLossNoticeAirportAppraisal(ByVal request As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Request) As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateLossNoticeAirportAppraisal(ByVal request As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateLossNoticeAirportAppraisal(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ValidateNewClaimOccurrence(ByVal request As Messages.ClaimsService.ValidateNewClaimOccurrence.Request) As Messages.ClaimsService.ValidateNewClaimOccurrence.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateNewClaimOccurrence(ByVal request As Messages.ClaimsService.ValidateNewClaimOccurrence.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateNewClaimOccurrence(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateNewClaimOccurrence.Response

        <OperationContract()>
        Function ValidatePartialClaimNumber(ByVal request As Messages.ClaimsService.ValidatePartialClaimNumber.Request) As Messages.ClaimsService.ValidatePartialClaimNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidatePartialClaimNumber(ByVal request As Messages.ClaimsService.ValidatePartialClaimNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidatePartialClaimNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidatePartialClaimNumber.Response

        ''' <summary>
        ''' Paired with Begin/End below.
        ''' </summary>
        <OperationContract()>
        Function ValidateSalvageAuction(ByVal request As Messages.ClaimsService.ValidateSalvageAuction.Request) As Messages.ClaimsService.ValidateSalvageAuction.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateSalvageAuction(ByVal request As Messages.ClaimsService.ValidateSalvageAuction.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateSalvageAuction(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateSalvageAuction.Response

        ''' <summary>
        ''' Synchronous only. ValidateShellPolicy, which follows, has an asynchronous form, while
        ''' ValidateSortOrder does not.
        ''' </summary>
        <OperationContract()>
        Function ValidateSequence(ByVal request As Messages.ClaimsService.ValidateSequence.Request) As Messages.ClaimsService.ValidateSequence.Response

        <OperationContract()>
        Function ValidateShellPolicy(ByVal request As Messages.ClaimsService.ValidateShellPolicy.Request) As Messages.ClaimsService.ValidateShellPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateShellPolicy(ByVal request As Messages.ClaimsService.ValidateShellPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateShellPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateShellPolicy.Response

        <OperationContract()>
        Function ValidateSortOrder(ByVal request As Messages.ClaimsService.ValidateSortOrder.Request) As Messages.ClaimsService.ValidateSortOrder.Response

        ''' <summary>
        ''' The operation is named ValidateWitnessForLossNotice on the wire, but its messages are
        ''' the ValidateWitness types. No separate plain ValidateWitness operation is declared in
        ''' this contract.
        ''' </summary>
        <OperationContract()>
        Function ValidateWitnessForLossNotice(ByVal request As Messages.ClaimsService.ValidateWitness.Request) As Messages.ClaimsService.ValidateWitness.Response

        ''' <summary>
        ''' Begin and End keep the ValidateWitnessForLossNotice suffix, which is what joins them to
        ''' the synchronous form above, while sharing its ValidateWitness messages.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateWitnessForLossNotice(ByVal request As Messages.ClaimsService.ValidateWitness.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndValidateWitnessForLossNotice(ByVal e As IAsyncResult) As Messages.ClaimsService.ValidateWitness.Response

        ''' <summary>
        ''' Synchronous only, unlike VerifyPolicy that follows.
        ''' </summary>
        <OperationContract()>
        Function VerifyClaimCoverage(ByVal request As Messages.ClaimsService.VerifyClaimCoverage.Request) As Messages.ClaimsService.VerifyClaimCoverage.Response

        <OperationContract()>
        Function VerifyPolicy(ByVal request As Messages.ClaimsService.VerifyPolicy.Request) As Messages.ClaimsService.VerifyPolicy.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyPolicy(ByVal request As Messages.ClaimsService.VerifyPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndVerifyPolicy(ByVal e As IAsyncResult) As Messages.ClaimsService.VerifyPolicy.Response

        ''' <summary>
        ''' The same rule applies to the Begin method below. Marking it as an operation would also
        ''' need an EndVerifyXactwareAssignment returning this Response.
        ''' </summary>
        <OperationContract()>
        Function VerifyXactwareAssignment(ByVal request As Messages.ClaimsService.VerifyXactwareAssignment.Request) As Messages.ClaimsService.VerifyXactwareAssignment.Response

        ' No End method stands beside this one, so it is no operation of the contract.
        Function BeginVerifyXactwareAssignment(ByVal request As Messages.ClaimsService.VerifyXactwareAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' VoidTransaction and VoidTransactionByCheckId are synchronous only and take different
        ''' Request types.
        ''' </summary>
        <OperationContract()>
        Function VoidTransaction(ByVal request As Messages.ClaimsService.VoidTransaction.Request) As Messages.ClaimsService.VoidTransaction.Response

        <OperationContract()>
        Function VoidTransactionByCheckId(ByVal request As Messages.ClaimsService.VoidTransactionByCheckId.Request) As Messages.ClaimsService.VoidTransactionByCheckId.Response

        ''' <summary>
        ''' Starts three reserve-zeroing operations, at claimant, claim and feature level. Each has
        ''' a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function ZeroClaimantReserves(ByVal request As Messages.ClaimsService.ZeroClaimantReserves.Request) As Messages.ClaimsService.ZeroClaimantReserves.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginZeroClaimantReserves(ByVal request As Messages.ClaimsService.ZeroClaimantReserves.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndZeroClaimantReserves(ByVal e As IAsyncResult) As Messages.ClaimsService.ZeroClaimantReserves.Response

        <OperationContract()>
        Function ZeroClaimReserves(ByVal request As Messages.ClaimsService.ZeroClaimReserves.Request) As Messages.ClaimsService.ZeroClaimReserves.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginZeroClaimReserves(ByVal request As Messages.ClaimsService.ZeroClaimReserves.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndZeroClaimReserves(ByVal e As IAsyncResult) As Messages.ClaimsService.ZeroClaimReserves.Response

        ''' <summary>
        ''' The feature-level member of the three reserve-zeroing operations and the last operation
        ''' in the contract. Its End method below closes the interface.
        ''' </summary>
        <OperationContract()>
        Function ZeroFeatureReserves(ByVal request As Messages.ClaimsService.ZeroFeatureReserves.Request) As Messages.ClaimsService.ZeroFeatureReserves.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginZeroFeatureReserves(ByVal request As Messages.ClaimsService.ZeroFeatureReserves.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndZeroFeatureReserves(ByVal e As IAsyncResult) As Messages.ClaimsService.ZeroFeatureReserves.Response
    End Interface
End Namespace
