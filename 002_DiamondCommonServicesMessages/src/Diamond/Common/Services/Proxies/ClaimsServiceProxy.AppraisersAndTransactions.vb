' Sends a set of IClaimsService operations (litigation, attorneys, features, activity, appraisers
' and appraisals, repair shops, record-only checks, split transactions, transactions and stop
' payments) through the inherited generic Execute call. Each method hands over its typed request
' along with its own name, which it reads at run time through reflection. It returns Execute's
' result typed as the matching Response. The methods hold no state and need no call order among
' themselves.
Imports Diamond.Common.Services.Messages
Imports System.Reflection
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

        ''' <summary>
        ''' MethodBase.GetCurrentMethod.Name supplies the operation name, so the string passed here
        ''' is "LoadLitigationList". That string is the proxy method's own name, not the name in the
        ''' Implements clause, so renaming the method changes what Execute receives even if the
        ''' interface member keeps its old name.
        ''' </summary>
        Public Function LoadLitigationList(request As LoadLitigationList.Request) As LoadLitigationList.Response Implements IClaimsService.LoadLitigationList
            ' Both type arguments come from the same nested message type, so the result is already
            ' typed as LoadLitigationList.Response and callers need no cast.
            Return Execute(Of LoadLitigationList.Request, LoadLitigationList.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Nothing here validates or null-checks request, so whatever the caller passes, including
        ''' Nothing, reaches Execute unchanged.
        ''' </summary>
        Public Function SaveLitigation(request As SaveLitigation.Request) As SaveLitigation.Response Implements IClaimsService.SaveLitigation
            Return Execute(Of SaveLitigation.Request, SaveLitigation.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadAttorneys(request As LoadAttorneys.Request) As LoadAttorneys.Response Implements IClaimsService.LoadAttorneys
            Return Execute(Of LoadAttorneys.Request, LoadAttorneys.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' To add an operation, copy this shape: a Function taking the message's Request and
        ''' returning its Response, an Implements clause naming the IClaimsService member, and the
        ''' same Execute call. The name lookup needs no edit because it follows the method name.
        ''' </summary>
        Public Function UpdateFeature(request As UpdateFeature.Request) As UpdateFeature.Response Implements IClaimsService.UpdateFeature
            Return Execute(Of UpdateFeature.Request, UpdateFeature.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadActivity(request As LoadActivity.Request) As LoadActivity.Response Implements IClaimsService.LoadActivity
            Return Execute(Of LoadActivity.Request, LoadActivity.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' LoadAppraiser, LoadAppraiserNames, LoadAppraiserList and LoadAppraiserDetails are
        ''' separate operations with separate message types. Each is sent under its own name, for
        ''' example "LoadAppraiserDetails" for the details call.
        ''' </summary>
        Public Function LoadAppraiser(request As LoadAppraiser.Request) As LoadAppraiser.Response Implements IClaimsService.LoadAppraiser
            Return Execute(Of LoadAppraiser.Request, LoadAppraiser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadAppraiserNames(request As LoadAppraiserNames.Request) As LoadAppraiserNames.Response Implements IClaimsService.LoadAppraiserNames
            Return Execute(Of LoadAppraiserNames.Request, LoadAppraiserNames.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadAppraiserList(request As LoadAppraiserList.Request) As LoadAppraiserList.Response Implements IClaimsService.LoadAppraiserList
            Return Execute(Of LoadAppraiserList.Request, LoadAppraiserList.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadAppraiserDetails(request As LoadAppraiserDetails.Request) As LoadAppraiserDetails.Response Implements IClaimsService.LoadAppraiserDetails
            Return Execute(Of LoadAppraiserDetails.Request, LoadAppraiserDetails.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Long signatures break before Implements with a line continuation, and the clause still
        ''' binds this method to IClaimsService.LoadClaimControlPropertyAppraisal. The singular and
        ''' plural forms (this method and LoadClaimControlPropertyAppraisals) send different name
        ''' strings, so the trailing "s" selects a different operation.
        ''' </summary>
        Public Function LoadClaimControlPropertyAppraisal(request As LoadClaimControlPropertyAppraisal.Request) As LoadClaimControlPropertyAppraisal.Response _
            Implements IClaimsService.LoadClaimControlPropertyAppraisal
            Return Execute(Of LoadClaimControlPropertyAppraisal.Request, LoadClaimControlPropertyAppraisal.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This is the vehicle counterpart of the property call above. Only the message types and
        ''' the name string, "LoadClaimControlVehicleAppraisal", differ between them.
        ''' </summary>
        Public Function LoadClaimControlVehicleAppraisal(request As LoadClaimControlVehicleAppraisal.Request) As LoadClaimControlVehicleAppraisal.Response _
            Implements IClaimsService.LoadClaimControlVehicleAppraisal
            Return Execute(Of LoadClaimControlVehicleAppraisal.Request, LoadClaimControlVehicleAppraisal.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadClaimControlPropertyAppraisals(request As LoadClaimControlPropertyAppraisals.Request) As LoadClaimControlPropertyAppraisals.Response _
            Implements IClaimsService.LoadClaimControlPropertyAppraisals
            Return Execute(Of LoadClaimControlPropertyAppraisals.Request, LoadClaimControlPropertyAppraisals.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadClaimControlVehicleAppraisals(request As LoadClaimControlVehicleAppraisals.Request) As LoadClaimControlVehicleAppraisals.Response _
            Implements IClaimsService.LoadClaimControlVehicleAppraisals
            Return Execute(Of LoadClaimControlVehicleAppraisals.Request, LoadClaimControlVehicleAppraisals.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadRepairShopDetails(request As LoadRepairShopDetails.Request) As LoadRepairShopDetails.Response Implements IClaimsService.LoadRepairShopDetails
            Return Execute(Of LoadRepairShopDetails.Request, LoadRepairShopDetails.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Although the name reads as a yes-or-no question, the answer comes back inside a
        ''' ClaimIsRecordOnly.Response object rather than as a Boolean return value.
        ''' </summary>
        Public Function ClaimIsRecordOnly(request As ClaimIsRecordOnly.Request) As ClaimIsRecordOnly.Response Implements IClaimsService.ClaimIsRecordOnly
            Return Execute(Of ClaimIsRecordOnly.Request, ClaimIsRecordOnly.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The split-transaction operations (load, save, adjust amount, update amount, adjust
        ''' deductibles) each go through Execute on their own. This proxy does not chain them or
        ''' feed one result into the next, so any sequence between them is up to the caller.
        ''' </summary>
        Public Function LoadSplitTransactions(request As LoadSplitTransactions.Request) As LoadSplitTransactions.Response Implements IClaimsService.LoadSplitTransactions
            Return Execute(Of LoadSplitTransactions.Request, LoadSplitTransactions.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function SaveSplitTransactions(request As SaveSplitTransactions.Request) As SaveSplitTransactions.Response Implements IClaimsService.SaveSplitTransactions
            Return Execute(Of SaveSplitTransactions.Request, SaveSplitTransactions.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Adjust and Update for the split amount are distinct operations, sent as
        ''' "AdjustSplitTransactionAmount" and "UpdateSplitTransactionAmount", so callers must pick
        ''' the one they mean.
        ''' </summary>
        Public Function AdjustSplitTransactionAmount(request As AdjustSplitTransactionAmount.Request) As AdjustSplitTransactionAmount.Response _
            Implements IClaimsService.AdjustSplitTransactionAmount
            Return Execute(Of AdjustSplitTransactionAmount.Request, AdjustSplitTransactionAmount.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function UpdateSplitTransactionAmount(request As UpdateSplitTransactionAmount.Request) As UpdateSplitTransactionAmount.Response _
            Implements IClaimsService.UpdateSplitTransactionAmount
            Return Execute(Of UpdateSplitTransactionAmount.Request, UpdateSplitTransactionAmount.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function AdjustSplitTransactionDeductibles(request As AdjustSplitTransactionDeductibles.Request) As AdjustSplitTransactionDeductibles.Response _
            Implements IClaimsService.AdjustSplitTransactionDeductibles
            Return Execute(Of AdjustSplitTransactionDeductibles.Request, AdjustSplitTransactionDeductibles.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' LoadTransaction and LoadTransactionList are separate operations, sent as
        ''' "LoadTransaction" and "LoadTransactionList", each with its own request and response
        ''' types.
        ''' </summary>
        Public Function LoadTransaction(request As LoadTransaction.Request) As LoadTransaction.Response Implements IClaimsService.LoadTransaction
            Return Execute(Of LoadTransaction.Request, LoadTransaction.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadTransactionList(request As LoadTransactionList.Request) As LoadTransactionList.Response Implements IClaimsService.LoadTransactionList
            Return Execute(Of LoadTransactionList.Request, LoadTransactionList.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The payee list has its own message pair and name string, so it is not derived from a
        ''' LoadTransaction or LoadTransactionList result.
        ''' </summary>
        Public Function LoadTransactionPayeeList(request As LoadTransactionPayeeList.Request) As LoadTransactionPayeeList.Response _
            Implements IClaimsService.LoadTransactionPayeeList
            Return Execute(Of LoadTransactionPayeeList.Request, LoadTransactionPayeeList.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function UpdateTransaction(request As UpdateTransaction.Request) As UpdateTransaction.Response Implements IClaimsService.UpdateTransaction
            Return Execute(Of UpdateTransaction.Request, UpdateTransaction.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Like every method here, this returns Execute's result directly without inspecting it, so
        ''' whatever Execute returns or throws passes straight to the caller.
        ''' </summary>
        Public Function SaveStopPaymentData(request As SaveStopPaymentData.Request) As SaveStopPaymentData.Response Implements IClaimsService.SaveStopPaymentData
            Return Execute(Of SaveStopPaymentData.Request, SaveStopPaymentData.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

    End Class
End Namespace
