Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.ClaimsService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

    ''' <summary>
    ''' The ClaimsService Service Proxy
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

        ''' <summary>
        ''' Performs the SaveSpreadsheetClaimsLinks operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="SaveSpreadsheetClaimsLinks.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="SaveSpreadsheetClaimsLinks.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function SaveSpreadsheetClaimsLinks(request As SaveSpreadsheetClaimsLinks.Request) As SaveSpreadsheetClaimsLinks.Response Implements IClaimsService.SaveSpreadsheetClaimsLinks
            ' GetCurrentMethod().Name gives this method's name, "SaveSpreadsheetClaimsLinks", and
            ' that string is the operation name handed to Execute. Renaming the method changes the
            ' name sent, even if the Implements clause still points at the same interface member,
            ' because the interface member's name is never read. Each call also pays for a
            ' reflection lookup that a string literal would avoid.
            Return Execute(Of SaveSpreadsheetClaimsLinks.Request, SaveSpreadsheetClaimsLinks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Performs the LoadSpreadsheetClaimsLinks operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="LoadSpreadsheetClaimsLinks.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="LoadSpreadsheetClaimsLinks.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function LoadSpreadsheetClaimsLinks(request As LoadSpreadsheetClaimsLinks.Request) As LoadSpreadsheetClaimsLinks.Response Implements IClaimsService.LoadSpreadsheetClaimsLinks
            ' The operation name comes from this method's name, "LoadSpreadsheetClaimsLinks", so
            ' the method name and the operation name must stay identical.
            Return Execute(Of LoadSpreadsheetClaimsLinks.Request, LoadSpreadsheetClaimsLinks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Performs the SaveVehicleOperator operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="SaveVehicleOperator.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="SaveVehicleOperator.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function SaveVehicleOperator(request As SaveVehicleOperator.Request) As SaveVehicleOperator.Response Implements IClaimsService.SaveVehicleOperator
            ' The name sent is "SaveVehicleOperator", read from this method at run time.
            Return Execute(Of SaveVehicleOperator.Request, SaveVehicleOperator.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Performs the VoidTransactionByCheckId operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="VoidTransactionByCheckId.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="VoidTransactionByCheckId.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function VoidTransactionByCheckId(request As VoidTransactionByCheckId.Request) As VoidTransactionByCheckId.Response Implements IClaimsService.VoidTransactionByCheckId
            ' The name sent is "VoidTransactionByCheckId", read from this method at run time.
            Return Execute(Of VoidTransactionByCheckId.Request, VoidTransactionByCheckId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Performs the ChangeCloseIssueType operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="ChangeCloseIssueType.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="ChangeCloseIssueType.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function ChangeCloseIssueType(request As ChangeCloseIssueType.Request) As ChangeCloseIssueType.Response Implements IClaimsService.ChangeCloseIssueType
            ' The name sent is "ChangeCloseIssueType", read from this method at run time.
            Return Execute(Of ChangeCloseIssueType.Request, ChangeCloseIssueType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Performs the SetPaymentAmount operation.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="SetPaymentAmount.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="SetPaymentAmount.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function SetPaymentAmount(request As SetPaymentAmount.Request) As SetPaymentAmount.Response Implements IClaimsService.SetPaymentAmount
            ' The name sent is "SetPaymentAmount", read from this method at run time.
            Return Execute(Of SetPaymentAmount.Request, SetPaymentAmount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Search for Claims Records
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="Search.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="Search.Response"/> for details.</returns>
        ''' <remarks></remarks>
        Public Function Search(request As Search.Request) As Search.Response Implements IClaimsService.Search
            ' The operation name here is the literal "Search". Renaming this method leaves the
            ' name sent unchanged, unlike the methods that read their name through
            ' GetCurrentMethod.
            Return Execute(Of Search.Request, Search.Response)(request, "Search")
        End Function

        ''' <summary>
        ''' This method has no documentation comment. It follows the same pattern: the operation
        ''' name is this method's name.
        ''' </summary>
        Public Function UpdateFeaturesForPolicyCoverageChanges(request As UpdateFeaturesForPolicyCoverageChanges.Request) As UpdateFeaturesForPolicyCoverageChanges.Response Implements IClaimsService.UpdateFeaturesForPolicyCoverageChanges
            Return Execute(Of UpdateFeaturesForPolicyCoverageChanges.Request, UpdateFeaturesForPolicyCoverageChanges.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#Region "Load Financial Summary"

        ''' <summary>
        ''' The name sent is "LoadFinancialSummary", taken from this method rather than from the
        ''' region title.
        ''' </summary>
        Public Function LoadFinancialSummary(request As LoadFinancialSummary.Request) As LoadFinancialSummary.Response Implements IClaimsService.LoadFinancialSummary
            Return Execute(Of LoadFinancialSummary.Request, LoadFinancialSummary.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Import Explanation Of Benefits"

        ''' <summary>
        ''' The name sent is "ImportExplanationOfBenefits", taken from this method rather than from
        ''' the region title.
        ''' </summary>
        Public Function ImportExplanationOfBenefits(request As ImportExplanationOfBenefits.Request) As ImportExplanationOfBenefits.Response Implements IClaimsService.ImportExplanationOfBenefits
            Return Execute(Of ImportExplanationOfBenefits.Request, ImportExplanationOfBenefits.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

        ''' <summary>
        ''' Gather email addresses based on the type of notice.
        ''' </summary>
        ''' <param name="request">The input message. See <see cref="GatherEmailAddresses.Request"/> for details.</param>
        ''' <returns>The output message. See <see cref="GatherEmailAddresses.Response"/> for details.</returns>
        ''' <remarks>See ClaimsService Documentation for more details.</remarks>
        Public Function GatherEmailAddresses(request As GatherEmailAddresses.Request) As GatherEmailAddresses.Response Implements IClaimsService.GatherEmailAddresses
            ' The literal "GatherEmailAddresses" must be edited by hand if the operation is
            ' renamed. It does not follow the method name.
            Return Execute(Of GatherEmailAddresses.Request, GatherEmailAddresses.Response)(request, "GatherEmailAddresses")
        End Function

#Region "CorrectPayment"

        ''' <remarks>
        '''  Performs the CorrectPayment operation.
        ''' </remarks>
        Public Function CorrectPayment(request As CorrectPayment.Request) As CorrectPayment.Response Implements IClaimsService.CorrectPayment
            ' The name sent is "CorrectPayment", read from this method at run time.
            Return Execute(Of CorrectPayment.Request, CorrectPayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

        Public Function AddClaimReservesToBalance(request As AddClaimReservesToBalance.Request) As AddClaimReservesToBalance.Response Implements IClaimsService.AddClaimReservesToBalance
            ' The literal "AddClaimReservesToBalance" is fixed. Renaming the method does not
            ' change what Execute receives.
            Return Execute(Of AddClaimReservesToBalance.Request, AddClaimReservesToBalance.Response)(request, "AddClaimReservesToBalance")
        End Function

#Region "SearchForDuplicateClaims"
        ''' <summary>
        ''' The name sent is "SearchForDuplicateClaims", read from this method at run time.
        ''' </summary>
        Public Function SearchForDuplicateClaims(request As SearchForDuplicateClaims.Request) As SearchForDuplicateClaims.Response Implements IClaimsService.SearchForDuplicateClaims
            Return Execute(Of SearchForDuplicateClaims.Request, SearchForDuplicateClaims.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Delete Claim Appraisal"

        ''' <summary>
        ''' The name sent is "DeleteClaimAppraisal", taken from this method rather than from the
        ''' region title.
        ''' </summary>
        Public Function DeleteClaimAppraisal(request As DeleteClaimAppraisal.Request) As DeleteClaimAppraisal.Response Implements IClaimsService.DeleteClaimAppraisal
            Return Execute(Of DeleteClaimAppraisal.Request, DeleteClaimAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

        ''' <summary>
        ''' The name sent is "SaveStateSubroPercentage", read from this method at run time.
        ''' </summary>
        Public Function SaveStateSubroPercentage(request As SaveStateSubroPercentage.Request) As SaveStateSubroPercentage.Response Implements IClaimsService.SaveStateSubroPercentage
            Return Execute(Of SaveStateSubroPercentage.Request, SaveStateSubroPercentage.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#Region " Delete Claim DOI "

        ''' <summary>
        ''' The name sent is "DeleteClaimDOI", taken from the method name and not from the region
        ''' title, which contains spaces.
        ''' </summary>
        Public Function DeleteClaimDOI(request As DeleteClaimDOI.Request) As DeleteClaimDOI.Response Implements IClaimsService.DeleteClaimDOI
            Return Execute(Of DeleteClaimDOI.Request, DeleteClaimDOI.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region " Load Claim DOI "

        ''' <summary>
        ''' The name sent is "LoadClaimDOI", taken from the method name and not from the region
        ''' title.
        ''' </summary>
        Public Function LoadClaimDOI(request As LoadClaimDOI.Request) As LoadClaimDOI.Response Implements IClaimsService.LoadClaimDOI
            Return Execute(Of LoadClaimDOI.Request, LoadClaimDOI.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region " Save Claim DOI "

        ''' <summary>
        ''' The name sent is "SaveClaimDOI", taken from the method name and not from the region
        ''' title.
        ''' </summary>
        Public Function SaveClaimDOI(request As SaveClaimDOI.Request) As SaveClaimDOI.Response Implements IClaimsService.SaveClaimDOI
            Return Execute(Of SaveClaimDOI.Request, SaveClaimDOI.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "VerifyClaimCoverage"


        ''' <remarks>
        '''  Performs the VerifyClaimCoverage operation.
        ''' </remarks>
        Public Function VerifyClaimCoverage(request As VerifyClaimCoverage.Request) As VerifyClaimCoverage.Response Implements IClaimsService.VerifyClaimCoverage
            ' The name sent is "VerifyClaimCoverage", read from this method at run time.
            Return Execute(Of VerifyClaimCoverage.Request, VerifyClaimCoverage.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Digital Payment"

#Region "Create Payment"

        ''' <remarks>
        ''' Performs Create Payment operation.
        ''' </remarks>
        Public Function DigitalPaymentCreatePayment(request As DigitalPaymentCreatePayment.Request) As DigitalPaymentCreatePayment.Response Implements IClaimsService.DigitalPaymentCreatePayment
            ' The name sent includes the DigitalPayment prefix, "DigitalPaymentCreatePayment",
            ' even though the region is titled "Create Payment".
            Return Execute(Of DigitalPaymentCreatePayment.Request, DigitalPaymentCreatePayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Stop Payment"

        ''' <remarks>
        ''' Performs Stop Payment operation.
        ''' </remarks>
        Public Function DigitalPaymentStopPayment(request As DigitalPaymentStopPayment.Request) As DigitalPaymentStopPayment.Response Implements IClaimsService.DigitalPaymentStopPayment
            ' The name sent is "DigitalPaymentStopPayment", with the prefix, not the region title.
            Return Execute(Of DigitalPaymentStopPayment.Request, DigitalPaymentStopPayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Get Payment Status"

        ''' <remarks>
        ''' Performs Get Payment Status operation.
        ''' </remarks>
        Public Function DigitalPaymentGetPaymentStatus(request As DigitalPaymentGetPaymentStatus.Request) As DigitalPaymentGetPaymentStatus.Response Implements IClaimsService.DigitalPaymentGetPaymentStatus
            ' The name sent is "DigitalPaymentGetPaymentStatus", with the prefix, not the region
            ' title.
            Return Execute(Of DigitalPaymentGetPaymentStatus.Request, DigitalPaymentGetPaymentStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Get Payment Method"

        ''' <remarks>
        ''' Performs Get Payment Method operation.
        ''' </remarks>
        Public Function DigitalPaymentGetPaymentMethod(request As DigitalPaymentGetPaymentMethod.Request) As DigitalPaymentGetPaymentMethod.Response Implements IClaimsService.DigitalPaymentGetPaymentMethod
            ' The name sent is "DigitalPaymentGetPaymentMethod", with the prefix, not the region
            ' title.
            Return Execute(Of DigitalPaymentGetPaymentMethod.Request, DigitalPaymentGetPaymentMethod.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Resend Notifications"
        ''' <remarks>
        ''' Performs Resend Notifications operation.
        ''' </remarks>
        Public Function DigitalPaymentResendNotifications(request As DigitalPaymentResendNotifications.Request) As DigitalPaymentResendNotifications.Response Implements IClaimsService.DigitalPaymentResendNotifications
            ' The name sent is "DigitalPaymentResendNotifications", with the prefix, not the
            ' region title.
            Return Execute(Of DigitalPaymentResendNotifications.Request, DigitalPaymentResendNotifications.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "Process Notifications"
        ''' <remarks>
        ''' Performs Process Notification
        ''' </remarks>
        Public Function DigitalPaymentProcessNotifications(request As DigitalPaymentNotifications.Request) As DigitalPaymentNotifications.Response Implements IClaimsService.DigitalPaymentProcessNotifications
            ' The request and response types are DigitalPaymentNotifications, but the name sent is
            ' this method's own name, DigitalPaymentProcessNotifications. Renaming either the
            ' method or the message types therefore changes only one of the two names.
            Return Execute(Of DigitalPaymentNotifications.Request, DigitalPaymentNotifications.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#End Region

#Region "Load Claim Control Aircrafts"

        ''' <remarks>
        ''' Performs the LoadClaimControlAircrafts operation.
        ''' </remarks>
        Public Function LoadClaimControlAircrafts(request As LoadClaimControlAircrafts.Request) As LoadClaimControlAircrafts.Response Implements IClaimsService.LoadClaimControlAircrafts
            ' The name sent is "LoadClaimControlAircrafts", read from this method at run time.
            Return Execute(Of LoadClaimControlAircrafts.Request, LoadClaimControlAircrafts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region
    End Class
End Namespace
