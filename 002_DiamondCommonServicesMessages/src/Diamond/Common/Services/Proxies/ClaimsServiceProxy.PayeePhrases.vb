' Each method here is a one-line pass-through that hands its typed request to the inherited
' generic Execute, together with its own method name read by reflection, and returns whatever
' Execute yields. The operations cover building, saving and validating PTTOO strings, coverage
' adjustment, policy record interpretation, claim number fields, and payee phrases and change
' reasons. Each Request/Response pair is a separate message type, and nothing in these methods
' carries data from one call to the next. Any ordering, such as loading before saving, is left to
' callers.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies

Partial Public Class ClaimsServiceProxy
    Inherits ProxyBase
    Implements IClaimsService

#Region " ParsePTTOOString "

    ''' <summary>
    ''' The Implements clause ties this method to the interface member, not its name. Renaming the
    ''' method keeps the interface binding intact but changes the name string sent on the line
    ''' below.
    ''' </summary>
    Public Function ParsePTTOOString(request As ParsePTTOOString.Request) As ParsePTTOOString.Response Implements IClaimsService.ParsePTTOOString
        ' GetCurrentMethod.Name evaluates at runtime to the enclosing method's name, here
        ' "ParsePTTOOString", so Execute receives a string that always matches the method's
        ' current name with no literal to keep in sync.
        Return Execute(Of ParsePTTOOString.Request, ParsePTTOOString.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "LoadBuildPTTOO"
    ''' <summary>
    ''' There is no null check here, so a Nothing request reaches Execute unchanged and whatever
    ''' Execute does with it decides the outcome.
    ''' </summary>
    Public Function LoadBuildPTTOO(request As LoadBuildPTTOO.Request) As LoadBuildPTTOO.Response Implements IClaimsService.LoadBuildPTTOO
        Return Execute(Of LoadBuildPTTOO.Request, LoadBuildPTTOO.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
#End Region

#Region "SaveBuildPTTOO"
    ''' <summary>
    ''' With no Try block, any exception raised inside Execute propagates straight to the caller of
    ''' SaveBuildPTTOO.
    ''' </summary>
    Public Function SaveBuildPTTOO(request As SaveBuildPTTOO.Request) As SaveBuildPTTOO.Response Implements IClaimsService.SaveBuildPTTOO
        Return Execute(Of SaveBuildPTTOO.Request, SaveBuildPTTOO.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "ValidateBuildPTTOO"
    ''' <summary>
    ''' The second type argument equals the declared return type, so Execute's result is returned
    ''' as-is with no cast or conversion.
    ''' </summary>
    Public Function ValidateBuildPTTOO(request As ValidateBuildPTTOO.Request) As ValidateBuildPTTOO.Response Implements IClaimsService.ValidateBuildPTTOO
        Return Execute(Of ValidateBuildPTTOO.Request, ValidateBuildPTTOO.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "Load Transaction Types"

    ''' <summary>
    ''' ByVal is Visual Basic's default for parameters, so this signature behaves the same as the
    ''' ones above and below that omit it.
    ''' </summary>
    Public Function LoadTransactionTypes(ByVal request As LoadTransactionTypes.Request) As LoadTransactionTypes.Response Implements IClaimsService.LoadTransactionTypes
        Return Execute(Of LoadTransactionTypes.Request, LoadTransactionTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "Load Adjust Coverages Exposures"

    ''' <summary>
    ''' The exposures and subexposures loads are separate calls with separate message types, and
    ''' this method does not pass results from one to the other.
    ''' </summary>
    Public Function LoadAdjustCoveragesExposures(ByVal request As LoadAdjustCoveragesExposures.Request) As LoadAdjustCoveragesExposures.Response Implements IClaimsService.LoadAdjustCoveragesExposures
        Return Execute(Of LoadAdjustCoveragesExposures.Request, LoadAdjustCoveragesExposures.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "Load Adjust Coverages SubExposures"

    ''' <summary>
    ''' The same forwarding pattern applies here, and the name sent to Execute is
    ''' "LoadAdjustCoveragesSubExposures".
    ''' </summary>
    Public Function LoadAdjustCoveragesSubExposures(ByVal request As LoadAdjustCoveragesSubExposures.Request) As LoadAdjustCoveragesSubExposures.Response Implements IClaimsService.LoadAdjustCoveragesSubExposures
        Return Execute(Of LoadAdjustCoveragesSubExposures.Request, LoadAdjustCoveragesSubExposures.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "Load Adjust Coverages Tree Data"

    ''' <summary>
    ''' The response is returned exactly as Execute produced it, including Nothing if Execute
    ''' returns that.
    ''' </summary>
    Public Function LoadAdjustCoveragesTreeData(ByVal request As LoadAdjustCoveragesTreeData.Request) As LoadAdjustCoveragesTreeData.Response Implements IClaimsService.LoadAdjustCoveragesTreeData
        Return Execute(Of LoadAdjustCoveragesTreeData.Request, LoadAdjustCoveragesTreeData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "Save Adjusted Coverages"

    ''' <summary>
    ''' This save is independent of the three load calls above, and any data it needs must travel
    ''' inside its own request.
    ''' </summary>
    Public Function SaveAdjustedCoverages(ByVal request As SaveAdjustedCoverages.Request) As SaveAdjustedCoverages.Response Implements IClaimsService.SaveAdjustedCoverages
        Return Execute(Of SaveAdjustedCoverages.Request, SaveAdjustedCoverages.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "InterpretPolicyRecords"

    ''' <summary>
    ''' InterpretPolicyRecords, InterpretExternalPolicyRecords and InterpretImportedPolicyRecords
    ''' each use their own Request/Response pair, so a request built for one cannot be passed to
    ''' another.
    ''' </summary>
    Public Function InterpretPolicyRecords(ByVal request As InterpretPolicyRecords.Request) As InterpretPolicyRecords.Response Implements IClaimsService.InterpretPolicyRecords
        Return Execute(Of InterpretPolicyRecords.Request, InterpretPolicyRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "InterpretExternalPolicyRecords"

    Public Function InterpretExternalPolicyRecords(ByVal request As InterpretExternalPolicyRecords.Request) As InterpretExternalPolicyRecords.Response Implements IClaimsService.InterpretExternalPolicyRecords
        Return Execute(Of InterpretExternalPolicyRecords.Request, InterpretExternalPolicyRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "InterpretImportedPolicyRecords"

    ''' <summary>
    ''' Only the method name and the message types distinguish this call from the two interpret
    ''' calls above it.
    ''' </summary>
    Public Function InterpretImportedPolicyRecords(ByVal request As InterpretImportedPolicyRecords.Request) As InterpretImportedPolicyRecords.Response Implements IClaimsService.InterpretImportedPolicyRecords
        Return Execute(Of InterpretImportedPolicyRecords.Request, InterpretImportedPolicyRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "ReinterpretDeductibles"

    ''' <summary>
    ''' The method name sent to Execute is "ReinterpretDeductibles".
    ''' </summary>
    Public Function ReinterpretDeductibles(ByVal request As ReinterpretDeductibles.Request) As ReinterpretDeductibles.Response Implements IClaimsService.ReinterpretDeductibles
        Return Execute(Of ReinterpretDeductibles.Request, ReinterpretDeductibles.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "LoadClaims"

    ''' <summary>
    ''' The request object is handed to Execute directly rather than copied, so the caller keeps the
    ''' same reference.
    ''' </summary>
    Public Function LoadClaims(ByVal request As LoadClaims.Request) As LoadClaims.Response Implements IClaimsService.LoadClaims
        Return Execute(Of LoadClaims.Request, LoadClaims.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "ValidateSortOrder"

    ''' <summary>
    ''' With no access modifier, a Function in a class defaults to Public in Visual Basic, so this
    ''' and the following unmarked methods are as visible as the ones declared Public.
    ''' </summary>
    Function ValidateSortOrder(request As ValidateSortOrder.Request) As ValidateSortOrder.Response Implements IClaimsService.ValidateSortOrder
        Return Execute(Of ValidateSortOrder.Request, ValidateSortOrder.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "ValidateSequence"

    ''' <summary>
    ''' The sequence, sort-order and constant validations each return their own Response type, so
    ''' callers inspect each result separately.
    ''' </summary>
    Function ValidateSequence(request As ValidateSequence.Request) As ValidateSequence.Response Implements IClaimsService.ValidateSequence
        Return Execute(Of ValidateSequence.Request, ValidateSequence.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "ValidateConstant"

    Function ValidateConstant(request As ValidateConstant.Request) As ValidateConstant.Response Implements IClaimsService.ValidateConstant
        Return Execute(Of ValidateConstant.Request, ValidateConstant.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "SaveClaimNumberFields"

    ''' <summary>
    ''' The save and delete of claim number fields are independent forwarding calls, and neither
    ''' calls the validation methods above first.
    ''' </summary>
    Function SaveClaimNumberFields(request As SaveClaimNumberFields.Request) As SaveClaimNumberFields.Response Implements IClaimsService.SaveClaimNumberFields
        Return Execute(Of SaveClaimNumberFields.Request, SaveClaimNumberFields.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "DeleteClaimNumberFields"

    ''' <summary>
    ''' Delete follows the same path as save, differing only in message types and the reflected name
    ''' "DeleteClaimNumberFields".
    ''' </summary>
    Function DeleteClaimNumberFields(request As DeleteClaimNumberFields.Request) As DeleteClaimNumberFields.Response Implements IClaimsService.DeleteClaimNumberFields
        Return Execute(Of DeleteClaimNumberFields.Request, DeleteClaimNumberFields.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "GetTransactionForPayeePhrase"

    ''' <summary>
    ''' The reflected name here is "GetTransactionForPayeePhrase".
    ''' </summary>
    Function GetTransactionForPayeePhrase(request As GetTransactionForPayeePhrase.Request) As GetTransactionForPayeePhrase.Response Implements IClaimsService.GetTransactionForPayeePhrase
        Return Execute(Of GetTransactionForPayeePhrase.Request, GetTransactionForPayeePhrase.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "SaveClaimPayeePhrase"

    ''' <summary>
    ''' Saving a payee phrase is a separate call from loading one, and this method reads nothing
    ''' back after the save.
    ''' </summary>
    Function SaveClaimPayeePhrase(request As SaveClaimPayeePhrase.Request) As SaveClaimPayeePhrase.Response Implements IClaimsService.SaveClaimPayeePhrase
        Return Execute(Of SaveClaimPayeePhrase.Request, SaveClaimPayeePhrase.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "LoadClaimPayeePhrase"

    Function LoadClaimPayeePhrase(request As LoadClaimPayeePhrase.Request) As LoadClaimPayeePhrase.Response Implements IClaimsService.LoadClaimPayeePhrase
        Return Execute(Of LoadClaimPayeePhrase.Request, LoadClaimPayeePhrase.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "LoadClaimPayeeChangeReason"

    ''' <summary>
    ''' The change-reason load and GetPayeeForReason below are separate round trips through Execute,
    ''' so a caller wanting both makes two calls.
    ''' </summary>
    Function LoadClaimPayeeChangeReason(request As LoadClaimPayeeChangeReason.Request) As LoadClaimPayeeChangeReason.Response Implements IClaimsService.LoadClaimPayeeChangeReason
        Return Execute(Of LoadClaimPayeeChangeReason.Request, LoadClaimPayeeChangeReason.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#Region "GetPayeeForReason"

    ''' <summary>
    ''' This is the last forwarding method in the class and follows the same pattern as all the
    ''' others, passing its request and its own name "GetPayeeForReason" to Execute.
    ''' </summary>
    Function GetPayeeForReason(request As GetPayeeForReason.Request) As GetPayeeForReason.Response Implements IClaimsService.GetPayeeForReason
        Return Execute(Of GetPayeeForReason.Request, GetPayeeForReason.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

End Class

End Namespace
