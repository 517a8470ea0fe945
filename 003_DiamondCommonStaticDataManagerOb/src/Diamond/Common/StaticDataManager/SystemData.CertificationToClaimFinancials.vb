' Exposes reference lists for certifications, checks and claims as read-only collection properties
' on the shared SystemData object. Each list property creates an empty InsCollection in its
' backing field on first read and returns that same instance afterwards. Most lists have a
' singular property taking an id, which runs ItemByKey over the plural property with a lambda
' comparing each item's id field to the argument. Two lists have no lookup, and one has two
' lookups, keyed by id and by code. Nothing here adds items, so a collection holds only what
' callers place in it through the returned reference, and lookups find items only after that.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

#Region "Properties"
    ''' <summary>
    ''' Unlike most lists here, this one has no id lookup beside it, so callers that need one
    ''' category must search the returned collection themselves. The element type is written as
    ''' Objects.SystemData.CertificationCategory because inside this class the bare name SystemData
    ''' binds to the class itself, not to the namespace holding the element types.
    ''' </summary>
    Public ReadOnly Property CertificationCategories() As InsCollection(Of Objects.SystemData.CertificationCategory)
        Get
            ' The first read stores a new empty collection in the field, so this getter never
            ' returns Nothing and callers can enumerate or add to the result without a null check.
            ' Later reads skip the assignment and return the stored instance unchanged.
            If m_CertificationCategories Is Nothing Then m_CertificationCategories = New InsCollection(Of Objects.SystemData.CertificationCategory)
            Return m_CertificationCategories
        End Get
    End Property
    ''' <summary>
    ''' The element type is spelled CheckRulesPremiumRefundtype with a lowercase t. VB identifiers
    ''' are case-insensitive, so it binds to the same type whatever case a caller uses.
    ''' </summary>
    Public ReadOnly Property CheckRulesPremiumRefundTypes() As InsCollection(Of Objects.SystemData.CheckRulesPremiumRefundtype)
        Get
            If m_CheckRulesPremiumRefundTypes Is Nothing Then m_CheckRulesPremiumRefundTypes = New InsCollection(Of Objects.SystemData.CheckRulesPremiumRefundtype)
            Return m_CheckRulesPremiumRefundTypes
        End Get
    End Property
    ''' <summary>
    ''' The parameter has the same name as the item field it is compared to. Inside the lambda,
    ''' x.CheckRulesPremiumRefundTypeId is the item's member and the bare name resolves to this
    ''' parameter. The test is therefore item id against requested id, not a field against itself.
    ''' </summary>
    Public ReadOnly Property CheckRulesPremiumRefundType(ByVal CheckRulesPremiumRefundTypeId As Integer) As Objects.SystemData.CheckRulesPremiumRefundtype
        Get
            ' Reading CheckRulesPremiumRefundTypes rather than the field means a lookup made
            ' before any item is added searches an empty collection instead of failing on Nothing.
            ' What comes back when no item matches is decided by ItemByKey in InsCollection.
            Return CheckRulesPremiumRefundTypes.ItemByKey(Function(x) x.CheckRulesPremiumRefundTypeId = CheckRulesPremiumRefundTypeId)
        End Get
    End Property
    ''' <summary>
    ''' The list lives in one field and is returned by reference, so items a caller adds through
    ''' this property are seen by CheckStatus and by every later read of CheckStatuses.
    ''' </summary>
    Public ReadOnly Property CheckStatuses() As InsCollection(Of Objects.SystemData.CheckStatus)
        Get
            If m_CheckStatuses Is Nothing Then m_CheckStatuses = New InsCollection(Of Objects.SystemData.CheckStatus)
            Return m_CheckStatuses
        End Get
    End Property
    Public ReadOnly Property CheckStatus(ByVal checkStatusId As Integer) As Objects.SystemData.CheckStatus
        Get
            ' Example: CheckStatus(4) hands ItemByKey the predicate x.CheckStatusId = 4, which is
            ' tested against the items of CheckStatuses. An item whose CheckStatusId is 4
            ' satisfies it, and one with 3 does not.
            Return CheckStatuses.ItemByKey(Function(x) x.CheckStatusId = checkStatusId)
        End Get
    End Property
    Public ReadOnly Property CheckTypes() As InsCollection(Of Objects.SystemData.CheckType)
        Get
            If m_CheckTypes Is Nothing Then m_CheckTypes = New InsCollection(Of Objects.SystemData.CheckType)
            Return m_CheckTypes
        End Get
    End Property
    Public ReadOnly Property CheckType(ByVal checkTypeId As Integer) As Objects.SystemData.CheckType
        Get
            ' Integer = is an exact comparison and no range check comes first, so an id of 0 or a
            ' negative id is searched for like any other value.
            Return CheckTypes.ItemByKey(Function(x) x.CheckTypeId = checkTypeId)
        End Get
    End Property
    Public ReadOnly Property CheckVoidTypes() As InsCollection(Of Objects.SystemData.CheckVoidType)
        Get
            If m_CheckVoidTypes Is Nothing Then m_CheckVoidTypes = New InsCollection(Of Objects.SystemData.CheckVoidType)
            Return m_CheckVoidTypes
        End Get
    End Property
    Public ReadOnly Property CheckVoidType(ByVal checkVoidTypeId As Integer) As Objects.SystemData.CheckVoidType
        Get
            ' The lambda captures checkVoidTypeId, so each call builds its own predicate bound to
            ' that call's argument. Two calls with different ids never share a match condition.
            Return CheckVoidTypes.ItemByKey(Function(x) x.CheckVoidTypeId = checkVoidTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimActivityCodes() As InsCollection(Of Objects.SystemData.ClaimActivityCode)
        Get
            If m_ClaimActivityCodes Is Nothing Then m_ClaimActivityCodes = New InsCollection(Of Objects.SystemData.ClaimActivityCode)
            Return m_ClaimActivityCodes
        End Get
    End Property
    Public ReadOnly Property ClaimActivityCode(ByVal claimActivityCodeId As Integer) As Objects.SystemData.ClaimActivityCode
        Get
            Return ClaimActivityCodes.ItemByKey(Function(x) x.ClaimActivityCodeId = claimActivityCodeId)
        End Get
    End Property
    Public ReadOnly Property ClaimAdjusterTypes() As InsCollection(Of Objects.SystemData.ClaimAdjusterType)
        Get
            If m_ClaimAdjusterTypes Is Nothing Then m_ClaimAdjusterTypes = New InsCollection(Of Objects.SystemData.ClaimAdjusterType)
            Return m_ClaimAdjusterTypes
        End Get
    End Property
    Public ReadOnly Property ClaimAdjusterType(ByVal claimAdjusterTypeId As Integer) As Objects.SystemData.ClaimAdjusterType
        Get
            Return ClaimAdjusterTypes.ItemByKey(Function(x) x.ClaimAdjusterTypeId = claimAdjusterTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Like every list here, this property has only a getter, so callers cannot replace the
    ''' collection. They can change its contents only through the reference it returns.
    ''' </summary>
    Public ReadOnly Property ClaimAggravatorMitigatorTypes() As InsCollection(Of Objects.SystemData.ClaimAggravatorMitigatorType)
        Get
            If m_ClaimAggravatorMitigatorTypes Is Nothing Then m_ClaimAggravatorMitigatorTypes = New InsCollection(Of Objects.SystemData.ClaimAggravatorMitigatorType)
            Return m_ClaimAggravatorMitigatorTypes
        End Get
    End Property
    Public ReadOnly Property ClaimAggravatorMitigatorType(ByVal claimAggravatorMitigatorTypeId As Integer) As Objects.SystemData.ClaimAggravatorMitigatorType
        Get
            Return ClaimAggravatorMitigatorTypes.ItemByKey(Function(x) x.ClaimAggravatorMitigatorTypeId = claimAggravatorMitigatorTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimAOBTypes() As InsCollection(Of Objects.SystemData.ClaimAOBType)
        Get
            If m_ClaimAOBTypes Is Nothing Then m_ClaimAOBTypes = New InsCollection(Of Objects.SystemData.ClaimAOBType)
            Return m_ClaimAOBTypes
        End Get
    End Property
    Public ReadOnly Property ClaimAOBType(ByVal claimAOBTypeId As Integer) As Objects.SystemData.ClaimAOBType
        Get
            Return ClaimAOBTypes.ItemByKey(Function(x) x.ClaimAOBTypeId = claimAOBTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimAppraisalDeducts() As InsCollection(Of Objects.SystemData.ClaimAppraisalDeduct)
        Get
            If m_ClaimAppraisalDeducts Is Nothing Then m_ClaimAppraisalDeducts = New InsCollection(Of Objects.SystemData.ClaimAppraisalDeduct)
            Return m_ClaimAppraisalDeducts
        End Get
    End Property
    Public ReadOnly Property ClaimAppraisalDeduct(ByVal claimAppraisalDeductId As Integer) As Objects.SystemData.ClaimAppraisalDeduct
        Get
            Return ClaimAppraisalDeducts.ItemByKey(Function(x) x.ClaimAppraisalDeductId = claimAppraisalDeductId)
        End Get
    End Property
    Public ReadOnly Property ClaimRepairShopRatingTypes() As InsCollection(Of Objects.SystemData.ClaimRepairShopRatingType)
        Get
            If m_ClaimRepairShopRatingTypes Is Nothing Then m_ClaimRepairShopRatingTypes = New InsCollection(Of Objects.SystemData.ClaimRepairShopRatingType)
            Return m_ClaimRepairShopRatingTypes
        End Get
    End Property
    ''' <summary>
    ''' As with CheckRulesPremiumRefundType, the bare capitalised name in the lambda is this
    ''' parameter, and x.ClaimRepairShopRatingTypeId is the item's field being compared.
    ''' </summary>
    Public ReadOnly Property ClaimRepairShopRatingType(ByVal ClaimRepairShopRatingTypeId As Integer) As Objects.SystemData.ClaimRepairShopRatingType
        Get
            Return ClaimRepairShopRatingTypes.ItemByKey(Function(x) x.ClaimRepairShopRatingTypeId = ClaimRepairShopRatingTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimAppraisalRentals() As InsCollection(Of Objects.SystemData.ClaimAppraisalRental)
        Get
            If m_ClaimAppraisalRentals Is Nothing Then m_ClaimAppraisalRentals = New InsCollection(Of Objects.SystemData.ClaimAppraisalRental)
            Return m_ClaimAppraisalRentals
        End Get
    End Property
    Public ReadOnly Property ClaimAppraisalRental(ByVal claimAppraisalRentalId As Integer) As Objects.SystemData.ClaimAppraisalRental
        Get
            ' Each lookup reads only its own plural property, so the position of the repair shop
            ' list between the two appraisal lists has no effect on how either appraisal lookup
            ' behaves.
            Return ClaimAppraisalRentals.ItemByKey(Function(x) x.ClaimAppraisalRentalId = claimAppraisalRentalId)
        End Get
    End Property
    Public ReadOnly Property ClaimBenefitTypeCodes() As InsCollection(Of Objects.SystemData.ClaimBenefitTypeCode)
        Get
            If m_ClaimBenefitTypeCodes Is Nothing Then m_ClaimBenefitTypeCodes = New InsCollection(Of Objects.SystemData.ClaimBenefitTypeCode)
            Return m_ClaimBenefitTypeCodes
        End Get
    End Property
    Public ReadOnly Property ClaimBenefitTypeCode(ByVal claimBenefitTypeCodeId As Integer) As Objects.SystemData.ClaimBenefitTypeCode
        Get
            Return ClaimBenefitTypeCodes.ItemByKey(Function(x) x.ClaimBenefitTypeCodeId = claimBenefitTypeCodeId)
        End Get
    End Property
    Public ReadOnly Property ClaimBusinessTypes() As InsCollection(Of Objects.SystemData.ClaimBusinessType)
        Get
            If m_ClaimBusinessTypes Is Nothing Then m_ClaimBusinessTypes = New InsCollection(Of Objects.SystemData.ClaimBusinessType)
            Return m_ClaimBusinessTypes
        End Get
    End Property
    Public ReadOnly Property ClaimBusinessType(ByVal claimBusinessTypeId As Integer) As Objects.SystemData.ClaimBusinessType
        Get
            Return ClaimBusinessTypes.ItemByKey(Function(x) x.ClaimBusinessTypeId = claimBusinessTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimCatastropheTypes() As InsCollection(Of Objects.SystemData.ClaimCatastropheType)
        Get
            If m_ClaimCatastropheTypes Is Nothing Then m_ClaimCatastropheTypes = New InsCollection(Of Objects.SystemData.ClaimCatastropheType)
            Return m_ClaimCatastropheTypes
        End Get
    End Property
    Public ReadOnly Property ClaimCatastropheType(ByVal claimCatastropheTypeId As Integer) As Objects.SystemData.ClaimCatastropheType
        Get
            Return ClaimCatastropheTypes.ItemByKey(Function(x) x.ClaimCatastropheTypeId = claimCatastropheTypeId)
        End Get
    End Property
    ''' <summary>
    ''' No single-item lookup comes with this collection, so callers that need a subset must filter
    ''' it themselves. Like the other lists, a first read returns an empty collection rather than
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property ClaimCatastropheTypeClaimLossTypeLinks() As InsCollection(Of Objects.SystemData.ClaimCatastropheTypeClaimLossTypeLink)
        Get
            If m_ClaimCatastropheTypeClaimLossTypeLinks Is Nothing Then m_ClaimCatastropheTypeClaimLossTypeLinks = New InsCollection(Of Objects.SystemData.ClaimCatastropheTypeClaimLossTypeLink)
            Return m_ClaimCatastropheTypeClaimLossTypeLinks
        End Get
    End Property
    ''' <summary>
    ''' ClaimCheckTypes and CheckTypes use separate fields and separate collections. An item added
    ''' to one is never found by the other's lookup, even if its id matches.
    ''' </summary>
    Public ReadOnly Property ClaimCheckTypes() As InsCollection(Of Objects.SystemData.ClaimCheckType)
        Get
            If m_ClaimCheckTypes Is Nothing Then m_ClaimCheckTypes = New InsCollection(Of Objects.SystemData.ClaimCheckType)
            Return m_ClaimCheckTypes
        End Get
    End Property
    Public ReadOnly Property ClaimCheckType(ByVal claimCheckTypeId As Integer) As Objects.SystemData.ClaimCheckType
        Get
            Return ClaimCheckTypes.ItemByKey(Function(x) x.ClaimCheckTypeId = claimCheckTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimCloseReasons() As InsCollection(Of Objects.SystemData.ClaimCloseReason)
        Get
            If m_ClaimCloseReasons Is Nothing Then m_ClaimCloseReasons = New InsCollection(Of Objects.SystemData.ClaimCloseReason)
            Return m_ClaimCloseReasons
        End Get
    End Property
    Public ReadOnly Property ClaimCloseReason(ByVal claimCloseReasonId As Integer) As Objects.SystemData.ClaimCloseReason
        Get
            Return ClaimCloseReasons.ItemByKey(Function(x) x.ClaimCloseReasonId = claimCloseReasonId)
        End Get
    End Property
    ''' <summary>
    ''' The three Clue lists each keep their own field and lookup. A ClaimClueFault id passed to
    ''' ClaimClueDisp is tested against ClaimClueDispId and matches whatever disposition carries
    ''' that number.
    ''' </summary>
    Public ReadOnly Property ClaimClueDisps() As InsCollection(Of Objects.SystemData.ClaimClueDisp)
        Get
            If m_ClaimClueDisps Is Nothing Then m_ClaimClueDisps = New InsCollection(Of Objects.SystemData.ClaimClueDisp)
            Return m_ClaimClueDisps
        End Get
    End Property
    Public ReadOnly Property ClaimClueDisp(ByVal claimClueDispId As Integer) As Objects.SystemData.ClaimClueDisp
        Get
            Return ClaimClueDisps.ItemByKey(Function(x) x.ClaimClueDispId = claimClueDispId)
        End Get
    End Property
    Public ReadOnly Property ClaimClueFaults() As InsCollection(Of Objects.SystemData.ClaimClueFault)
        Get
            If m_ClaimClueFaults Is Nothing Then m_ClaimClueFaults = New InsCollection(Of Objects.SystemData.ClaimClueFault)
            Return m_ClaimClueFaults
        End Get
    End Property
    Public ReadOnly Property ClaimClueFault(ByVal claimClueFaultId As Integer) As Objects.SystemData.ClaimClueFault
        Get
            Return ClaimClueFaults.ItemByKey(Function(x) x.ClaimClueFaultId = claimClueFaultId)
        End Get
    End Property
    Public ReadOnly Property ClaimClueOperators() As InsCollection(Of Objects.SystemData.ClaimClueOperator)
        Get
            If m_ClaimClueOperators Is Nothing Then m_ClaimClueOperators = New InsCollection(Of Objects.SystemData.ClaimClueOperator)
            Return m_ClaimClueOperators
        End Get
    End Property
    Public ReadOnly Property ClaimClueOperator(ByVal claimClueOperatorId As Integer) As Objects.SystemData.ClaimClueOperator
        Get
            Return ClaimClueOperators.ItemByKey(Function(x) x.ClaimClueOperatorId = claimClueOperatorId)
        End Get
    End Property
    Public ReadOnly Property ClaimCollectionWithTypes() As InsCollection(Of Objects.SystemData.ClaimCollectionWithType)
        Get
            If m_ClaimCollectionWithTypes Is Nothing Then m_ClaimCollectionWithTypes = New InsCollection(Of Objects.SystemData.ClaimCollectionWithType)
            Return m_ClaimCollectionWithTypes
        End Get
    End Property
    Public ReadOnly Property ClaimCollectionWithType(ByVal claimCollectionWithTypeId As Integer) As Objects.SystemData.ClaimCollectionWithType
        Get
            Return ClaimCollectionWithTypes.ItemByKey(Function(x) x.ClaimCollectionWithTypeId = claimCollectionWithTypeId)
        End Get
    End Property
    ''' <summary>
    ''' ClaimControlStatuss, with its doubled s, is the list property, and code that reaches the
    ''' collection must use that exact spelling. The singular ClaimControlStatus below is the id
    ''' lookup.
    ''' </summary>
    Public ReadOnly Property ClaimControlStatuss() As InsCollection(Of Objects.SystemData.ClaimControlStatus)
        Get
            If m_ClaimControlStatuss Is Nothing Then m_ClaimControlStatuss = New InsCollection(Of Objects.SystemData.ClaimControlStatus)
            Return m_ClaimControlStatuss
        End Get
    End Property
    Public ReadOnly Property ClaimControlStatus(ByVal claimControlStatusId As Integer) As Objects.SystemData.ClaimControlStatus
        Get
            Return ClaimControlStatuss.ItemByKey(Function(x) x.ClaimControlStatusId = claimControlStatusId)
        End Get
    End Property
    Public ReadOnly Property ClaimCourtTypes() As InsCollection(Of Objects.SystemData.ClaimCourtType)
        Get
            If m_ClaimCourtTypes Is Nothing Then m_ClaimCourtTypes = New InsCollection(Of Objects.SystemData.ClaimCourtType)
            Return m_ClaimCourtTypes
        End Get
    End Property
    Public ReadOnly Property ClaimCourtType(ByVal claimCourtTypeId As Integer) As Objects.SystemData.ClaimCourtType
        Get
            Return ClaimCourtTypes.ItemByKey(Function(x) x.ClaimCourtTypeId = claimCourtTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentPayeeSubTypes() As InsCollection(Of Objects.SystemData.ClaimDigitalPaymentPayeeSubType)
        Get
            If m_ClaimDigitalPaymentPayeeSubTypes Is Nothing Then m_ClaimDigitalPaymentPayeeSubTypes = New InsCollection(Of Objects.SystemData.ClaimDigitalPaymentPayeeSubType)
            Return m_ClaimDigitalPaymentPayeeSubTypes
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentPayeeSubType(ByVal claimDigitalPaymentPayeeSubTypeId As Integer) As Objects.SystemData.ClaimDigitalPaymentPayeeSubType
        Get
            ' The payee subtype lookup compares only ClaimDigitalPaymentPayeeSubTypeId. Any
            ' grouping of subtypes under a parent type has to be done by the caller over the full
            ' collection.
            Return ClaimDigitalPaymentPayeeSubTypes.ItemByKey(Function(x) x.ClaimDigitalPaymentPayeeSubTypeId = claimDigitalPaymentPayeeSubTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentStatuses() As InsCollection(Of Objects.SystemData.ClaimDigitalPaymentStatus)
        Get
            If m_ClaimDigitalPaymentStatuses Is Nothing Then m_ClaimDigitalPaymentStatuses = New InsCollection(Of Objects.SystemData.ClaimDigitalPaymentStatus)
            Return m_ClaimDigitalPaymentStatuses
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentStatus(ByVal claimDigitalPaymentStatusId As Integer) As Objects.SystemData.ClaimDigitalPaymentStatus
        Get
            ' This overload takes an Integer and matches on ClaimDigitalPaymentStatusId. The
            ' overload below takes a String and matches on Code, and both search the same
            ' collection.
            Return ClaimDigitalPaymentStatuses.ItemByKey(Function(x) x.ClaimDigitalPaymentStatusId = claimDigitalPaymentStatusId)
        End Get
    End Property
    ''' <summary>
    ''' VB chooses the overload by the argument's type. ClaimDigitalPaymentStatus(5) binds to the
    ''' Integer version and compares ids, while ClaimDigitalPaymentStatus("5") binds here and
    ''' compares each item's Code with the text "5", so a numeric string is never treated as an id.
    ''' </summary>
    Public ReadOnly Property ClaimDigitalPaymentStatus(ByVal paymentstatus_code As String) As Objects.SystemData.ClaimDigitalPaymentStatus
        Get
            ' String = in VB follows the Option Compare setting in effect, so that setting decides
            ' whether codes differing only in case match. If several items share a Code, which one
            ' comes back is up to ItemByKey.
            Return ClaimDigitalPaymentStatuses.ItemByKey(Function(x) x.Code = paymentstatus_code)
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentTypes() As InsCollection(Of Objects.SystemData.ClaimDigitalPaymentType)
        Get
            If m_ClaimDigitalPaymentTypes Is Nothing Then m_ClaimDigitalPaymentTypes = New InsCollection(Of Objects.SystemData.ClaimDigitalPaymentType)
            Return m_ClaimDigitalPaymentTypes
        End Get
    End Property
    Public ReadOnly Property ClaimDigitalPaymentType(ByVal claimDigitalPaymentTypeId As Integer) As Objects.SystemData.ClaimDigitalPaymentType
        Get
            ' Digital payment types, statuses and payee subtypes are three unrelated collections.
            ' An id valid in one says nothing about whether the same number exists in the others.
            Return ClaimDigitalPaymentTypes.ItemByKey(Function(x) x.ClaimDigitalPaymentTypeId = claimDigitalPaymentTypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimDOITypes() As InsCollection(Of Objects.SystemData.ClaimDOIType)
        Get
            If m_ClaimDOITypes Is Nothing Then m_ClaimDOITypes = New InsCollection(Of Objects.SystemData.ClaimDOIType)
            Return m_ClaimDOITypes
        End Get
    End Property
    Public ReadOnly Property ClaimDOIType(ByVal claimDOITypeId As Integer) As Objects.SystemData.ClaimDOIType
        Get
            Return ClaimDOITypes.ItemByKey(Function(x) x.ClaimDOITypeId = claimDOITypeId)
        End Get
    End Property
    Public ReadOnly Property ClaimFeatureCloseActions() As InsCollection(Of Objects.SystemData.ClaimFeatureCloseAction)
        Get
            If m_ClaimFeatureCloseActions Is Nothing Then m_ClaimFeatureCloseActions = New InsCollection(Of Objects.SystemData.ClaimFeatureCloseAction)
            Return m_ClaimFeatureCloseActions
        End Get
    End Property
    ''' <summary>
    ''' The parameter again shares its name with the item field. The bare ClaimFeatureCloseActionId
    ''' in the lambda is the argument, and x.ClaimFeatureCloseActionId is the item's own value.
    ''' </summary>
    Public ReadOnly Property ClaimFeatureCloseAction(ByVal ClaimFeatureCloseActionId As Integer) As Objects.SystemData.ClaimFeatureCloseAction
        Get
            Return ClaimFeatureCloseActions.ItemByKey(Function(x) x.ClaimFeatureCloseActionId = ClaimFeatureCloseActionId)
        End Get
    End Property
    Public ReadOnly Property ClaimFeatureCloseReasons() As InsCollection(Of Objects.SystemData.ClaimFeatureCloseReason)
        Get
            If m_ClaimFeatureCloseReasons Is Nothing Then m_ClaimFeatureCloseReasons = New InsCollection(Of Objects.SystemData.ClaimFeatureCloseReason)
            Return m_ClaimFeatureCloseReasons
        End Get
    End Property
    ''' <summary>
    ''' Feature close reasons are kept apart from the claim-level ClaimCloseReasons. A reason added
    ''' to one list is not found by the other list's lookup.
    ''' </summary>
    Public ReadOnly Property ClaimFeatureCloseReason(ByVal ClaimFeatureCloseReasonId As Integer) As Objects.SystemData.ClaimFeatureCloseReason
        Get
            Return ClaimFeatureCloseReasons.ItemByKey(Function(x) x.ClaimFeatureCloseReasonId = ClaimFeatureCloseReasonId)
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialCategories() As InsCollection(Of Objects.SystemData.ClaimFinancialCategory)
        Get
            If m_ClaimFinancialCategories Is Nothing Then m_ClaimFinancialCategories = New InsCollection(Of Objects.SystemData.ClaimFinancialCategory)
            Return m_ClaimFinancialCategories
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialCategory(ByVal claimFinancialCategoryId As Integer) As Objects.SystemData.ClaimFinancialCategory
        Get
            Return ClaimFinancialCategories.ItemByKey(Function(x) x.ClaimFinancialCategoryId = claimFinancialCategoryId)
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialLevels() As InsCollection(Of Objects.SystemData.ClaimFinancialLevel)
        Get
            If m_ClaimFinancialLevels Is Nothing Then m_ClaimFinancialLevels = New InsCollection(Of Objects.SystemData.ClaimFinancialLevel)
            Return m_ClaimFinancialLevels
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialLevel(ByVal claimFinancialLevelId As Integer) As Objects.SystemData.ClaimFinancialLevel
        Get
            ' ClaimFinancialLevel(2) and ClaimFinancialCategory(2) search different collections
            ' and compare different id fields. The same number can return unrelated items from
            ' each, or a match in one and none in the other.
            Return ClaimFinancialLevels.ItemByKey(Function(x) x.ClaimFinancialLevelId = claimFinancialLevelId)
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialsTypes() As InsCollection(Of Objects.SystemData.ClaimFinancialsType)
        Get
            If m_ClaimFinancialsTypes Is Nothing Then m_ClaimFinancialsTypes = New InsCollection(Of Objects.SystemData.ClaimFinancialsType)
            Return m_ClaimFinancialsTypes
        End Get
    End Property
    Public ReadOnly Property ClaimFinancialsType(ByVal claimFinancialsTypeId As Integer) As Objects.SystemData.ClaimFinancialsType
        Get
            ' This lookup reads ClaimFinancialsTypes, with Financials in the name, and compares
            ' ClaimFinancialsTypeId. Ids taken from the financial category or level lists are a
            ' different kind of key, and passing one here tests it against the wrong field.
            Return ClaimFinancialsTypes.ItemByKey(Function(x) x.ClaimFinancialsTypeId = claimFinancialsTypeId)
        End Get
    End Property

#End Region

End Class
End Namespace
