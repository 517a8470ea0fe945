' Exposes claims-related reference tables and a few others held by SystemData as keyed lookups.
' Each table uses the same pair of members: a collection property creates its backing
' InsCollection the first time it is read, and a parameterized property searches that collection
' with ItemByKey, using a lambda that compares each item's id to the argument. Some tables also
' offer a category view built with Filter. Every lookup reads through the collection property, so
' the backing field exists before any search runs. Nothing here adds items; these members only
' read what has been put into the collections.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class SystemData
        Inherits DataObjectBase

#Region "Class: Collections of related static data objects and Date effective records"

#Region "ClaimPolicyLimitCode"

        ''' <summary>
        ''' Single-item lookup for claim policy limit codes. It searches the ClaimPolicyLimitCodes
        ''' collection property of SystemData, since this region has no getter of its own.
        ''' </summary>
        Public ReadOnly Property ClaimPolicyLimitCode(claimPolicyLimitCodeId As Integer) As Objects.SystemData.ClaimPolicyLimitCode
            Get
                ' ItemByKey takes a predicate rather than a raw key, so matching means comparing
                ' each entry's ClaimPolicyLimitCodeId to the argument; for an argument of 7, the
                ' entry whose ClaimPolicyLimitCodeId is 7 is the one sought.
                ' InsCollection.ItemByKey decides what happens when there is no match or when ids
                ' repeat.
                Return Me.ClaimPolicyLimitCodes.ItemByKey(Function(x) x.ClaimPolicyLimitCodeId = claimPolicyLimitCodeId)
            End Get
        End Property

#End Region

#Region "ClaimRecoveryType"

        ''' <summary>
        ''' The collection of claim recovery types is created empty on first read, so neither
        ''' callers nor the lookup below ever receive Nothing from this getter.
        ''' </summary>
        Public ReadOnly Property ClaimRecoveryTypes As InsCollection(Of Objects.SystemData.ClaimRecoveryType)
            Get
                ' The field is assigned only while it is Nothing. Every later read therefore
                ' returns the same instance, and items added to it stay visible to the lookups.
                If m_ClaimRecoveryTypes Is Nothing Then
                    m_ClaimRecoveryTypes = New InsCollection(Of Objects.SystemData.ClaimRecoveryType)
                End If
                ' ReadOnly only stops the reference from being replaced through this property. The
                ' caller gets the stored instance itself, so changes made through the result reach
                ' every other caller.
                Return m_ClaimRecoveryTypes
            End Get
        End Property

        Public ReadOnly Property ClaimRecoveryType(claimRecoveryTypeId As Integer) As Objects.SystemData.ClaimRecoveryType
            Get
                ' Reading through ClaimRecoveryTypes rather than the field ensures the collection
                ' exists before ItemByKey runs. If nothing has been loaded, the search runs over
                ' an empty collection.
                Return Me.ClaimRecoveryTypes.ItemByKey(Function(x) x.ClaimRecoveryTypeId = claimRecoveryTypeId)
            End Get
        End Property

#End Region

#Region "ClaimReverseStopPaymentReason"

        ''' <summary>
        ''' The collection of reasons for reversing a stop payment is created lazily, the same way
        ''' as above; the first access fixes the instance that all later reads share.
        ''' </summary>
        Public ReadOnly Property ClaimReverseStopPaymentReasons As InsCollection(Of Objects.SystemData.ClaimReverseStopPaymentReason)
            Get
                If m_ClaimReverseStopPaymentReasons Is Nothing Then
                    m_ClaimReverseStopPaymentReasons = New InsCollection(Of Objects.SystemData.ClaimReverseStopPaymentReason)
                End If
                Return m_ClaimReverseStopPaymentReasons
            End Get
        End Property

        Public ReadOnly Property ClaimReverseStopPaymentReason(claimReverseStopPaymentReasonId As Integer) As Objects.SystemData.ClaimReverseStopPaymentReason
            Get
                ' The argument is matched against ClaimReverseStopPaymentReasonId on each entry.
                ' An id of 2, for example, looks for the entry carrying 2.
                Return Me.ClaimReverseStopPaymentReasons.ItemByKey(Function(x) x.ClaimReverseStopPaymentReasonId = claimReverseStopPaymentReasonId)
            End Get
        End Property

#End Region

#Region "ClaimScheduledPaymentCycleStatus"

        ''' <summary>
        ''' The claim scheduled payment cycle status table is held in a field that is created on
        ''' demand and never reassigned afterwards.
        ''' </summary>
        Public ReadOnly Property ClaimScheduledPaymentCycleStatuses As InsCollection(Of Objects.SystemData.ClaimScheduledPaymentCycleStatus)
            Get
                If m_ClaimScheduledPaymentCycleStatuses Is Nothing Then
                    m_ClaimScheduledPaymentCycleStatuses = New InsCollection(Of Objects.SystemData.ClaimScheduledPaymentCycleStatus)
                End If
                Return m_ClaimScheduledPaymentCycleStatuses
            End Get
        End Property

        Public ReadOnly Property ClaimScheduledPaymentCycleStatus(claimScheduledPaymentCycleStatusId As Integer) As Objects.SystemData.ClaimScheduledPaymentCycleStatus
            Get
                ' The status lookup goes through the getter above, so calling it before any data
                ' is loaded still works against an empty collection.
                Return Me.ClaimScheduledPaymentCycleStatuses.ItemByKey(Function(x) x.ClaimScheduledPaymentCycleStatusId = claimScheduledPaymentCycleStatusId)
            End Get
        End Property

#End Region

#Region "ClaimSubroPotentialType"

        ''' <summary>
        ''' This getter creates the subrogation potential type collection when it is first used.
        ''' </summary>
        Public ReadOnly Property ClaimSubroPotentialTypes As InsCollection(Of Objects.SystemData.ClaimSubroPotentialType)
            Get
                If m_ClaimSubroPotentialTypes Is Nothing Then
                    m_ClaimSubroPotentialTypes = New InsCollection(Of Objects.SystemData.ClaimSubroPotentialType)
                End If
                Return m_ClaimSubroPotentialTypes
            End Get
        End Property

        Public ReadOnly Property ClaimSubroPotentialType(claimSubroPotentialTypeId As Integer) As Objects.SystemData.ClaimSubroPotentialType
            Get
                ' Matching is by ClaimSubroPotentialTypeId only. No other field of the entry takes
                ' part in the search.
                Return Me.ClaimSubroPotentialTypes.ItemByKey(Function(x) x.ClaimSubroPotentialTypeId = claimSubroPotentialTypeId)
            End Get
        End Property

#End Region

#Region "ClaimStopPaymentReason"

        ''' <summary>
        ''' The stop payment reason list is kept separate from the reverse stop payment reasons
        ''' above; each has its own backing field and its own key property.
        ''' </summary>
        Public ReadOnly Property ClaimStopPaymentReasons As InsCollection(Of Objects.SystemData.ClaimStopPaymentReason)
            Get
                If m_ClaimStopPaymentReasons Is Nothing Then
                    m_ClaimStopPaymentReasons = New InsCollection(Of Objects.SystemData.ClaimStopPaymentReason)
                End If
                Return m_ClaimStopPaymentReasons
            End Get
        End Property

        Public ReadOnly Property ClaimStopPaymentReason(claimStopPaymentReasonId As Integer) As Objects.SystemData.ClaimStopPaymentReason
            Get
                ' The search uses ClaimStopPaymentReasonId, so an id from the reverse-stop-payment
                ' table will not find anything here unless the numbers happen to coincide.
                Return Me.ClaimStopPaymentReasons.ItemByKey(Function(x) x.ClaimStopPaymentReasonId = claimStopPaymentReasonId)
            End Get
        End Property

#End Region

#Region "ClaimStopPaymentStatus"

        ''' <summary>
        ''' The collection of stop payment statuses is allocated lazily and then shared.
        ''' </summary>
        Public ReadOnly Property ClaimStopPaymentStatuses As InsCollection(Of Objects.SystemData.ClaimStopPaymentStatus)
            Get
                If m_ClaimStopPaymentStatuses Is Nothing Then
                    m_ClaimStopPaymentStatuses = New InsCollection(Of Objects.SystemData.ClaimStopPaymentStatus)
                End If
                Return m_ClaimStopPaymentStatuses
            End Get
        End Property

        Public ReadOnly Property ClaimStopPaymentStatus(claimStopPaymentStatusId As Integer) As Objects.SystemData.ClaimStopPaymentStatus
            Get
                ' The argument is compared with each entry's ClaimStopPaymentStatusId.
                Return Me.ClaimStopPaymentStatuses.ItemByKey(Function(x) x.ClaimStopPaymentStatusId = claimStopPaymentStatusId)
            End Get
        End Property

#End Region


#Region "ClaimSubroFileType"

        ''' <summary>
        ''' Subrogation file types follow the create-on-first-read pattern.
        ''' </summary>
        Public ReadOnly Property ClaimSubroFileTypes As InsCollection(Of Objects.SystemData.ClaimSubroFileType)
            Get
                If m_ClaimSubroFileTypes Is Nothing Then
                    m_ClaimSubroFileTypes = New InsCollection(Of Objects.SystemData.ClaimSubroFileType)
                End If
                Return m_ClaimSubroFileTypes
            End Get
        End Property

        Public ReadOnly Property ClaimSubroFileType(claimSubroFileTypeId As Integer) As Objects.SystemData.ClaimSubroFileType
            Get
                ' The argument is matched against ClaimSubroFileTypeId, a different key from
                ' ClaimSubrogationTypeId in the next region.
                Return Me.ClaimSubroFileTypes.ItemByKey(Function(x) x.ClaimSubroFileTypeId = claimSubroFileTypeId)
            End Get
        End Property

#End Region

#Region "ClaimSubrogationType"

        ''' <summary>
        ''' This getter lazily creates the subrogation type collection.
        ''' </summary>
        Public ReadOnly Property ClaimSubrogationTypes As InsCollection(Of Objects.SystemData.ClaimSubrogationType)
            Get
                If m_ClaimSubrogationTypes Is Nothing Then
                    m_ClaimSubrogationTypes = New InsCollection(Of Objects.SystemData.ClaimSubrogationType)
                End If
                Return m_ClaimSubrogationTypes
            End Get
        End Property

        Public ReadOnly Property ClaimSubrogationType(claimSubrogationTypeId As Integer) As Objects.SystemData.ClaimSubrogationType
            Get
                ' The lookup goes through ClaimSubrogationTypes, which guarantees a collection
                ' instance before ItemByKey is called.
                Return Me.ClaimSubrogationTypes.ItemByKey(Function(x) x.ClaimSubrogationTypeId = claimSubrogationTypeId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionBenefitTypeCode"

        ''' <summary>
        ''' Benefit type codes for claim transactions are held in a field that is set once and
        ''' returned thereafter.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionBenefitTypeCodes As InsCollection(Of Objects.SystemData.ClaimTransactionBenefitTypeCode)
            Get
                If m_ClaimTransactionBenefitTypeCodes Is Nothing Then
                    m_ClaimTransactionBenefitTypeCodes = New InsCollection(Of Objects.SystemData.ClaimTransactionBenefitTypeCode)
                End If
                Return m_ClaimTransactionBenefitTypeCodes
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionBenefitTypeCode(claimTransactionBenefitTypeCodeId As Integer) As Objects.SystemData.ClaimTransactionBenefitTypeCode
            Get
                ' The lookup matches ClaimTransactionBenefitTypeCodeId against the argument.
                Return Me.ClaimTransactionBenefitTypeCodes.ItemByKey(Function(x) x.ClaimTransactionBenefitTypeCodeId = claimTransactionBenefitTypeCodeId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionPayeePayToTheOrderOfItem"

        ''' <summary>
        ''' This getter lazily creates the collection of payee pay-to-the-order-of items.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionPayeePayToTheOrderOfItems As InsCollection(Of Objects.SystemData.ClaimTransactionPayeePayToTheOrderOfItem)
            Get
                If m_ClaimTransactionPayeePayToTheOrderOfItems Is Nothing Then
                    m_ClaimTransactionPayeePayToTheOrderOfItems = New InsCollection(Of Objects.SystemData.ClaimTransactionPayeePayToTheOrderOfItem)
                End If
                Return m_ClaimTransactionPayeePayToTheOrderOfItems
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionPayeePayToTheOrderOfItem(claimTransactionPayeePayToTheOrderOfItemId As Integer) As Objects.SystemData.ClaimTransactionPayeePayToTheOrderOfItem
            Get
                ' The predicate reads the item's ClaimTransactionPayeePayToTheOrderOfItemsId
                ' property, which has a trailing "s" that the parameter name lacks. Any rename on
                ' the item type must be mirrored here for the code to compile.
                Return Me.ClaimTransactionPayeePayToTheOrderOfItems.ItemByKey(Function(x) x.ClaimTransactionPayeePayToTheOrderOfItemsId = claimTransactionPayeePayToTheOrderOfItemId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionPaymentCorrectionReason"

        ''' <summary>
        ''' Payment correction reasons are created on first access and then reused.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionPaymentCorrectionReasons As InsCollection(Of Objects.SystemData.ClaimTransactionPaymentCorrectionReason)
            Get
                If m_ClaimTransactionPaymentCorrectionReasons Is Nothing Then
                    m_ClaimTransactionPaymentCorrectionReasons = New InsCollection(Of Objects.SystemData.ClaimTransactionPaymentCorrectionReason)
                End If
                Return m_ClaimTransactionPaymentCorrectionReasons
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionPaymentCorrectionReason(claimTransactionPaymentCorrectionReasonId As Integer) As Objects.SystemData.ClaimTransactionPaymentCorrectionReason
            Get
                ' The argument is compared with ClaimTransactionPaymentCorrectionReasonId on each
                ' entry.
                Return Me.ClaimTransactionPaymentCorrectionReasons.ItemByKey(Function(x) x.ClaimTransactionPaymentCorrectionReasonId = claimTransactionPaymentCorrectionReasonId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionStatus"

        ''' <summary>
        ''' The property and field names end in "Statuss"; callers must use that exact spelling to
        ''' reach the collection.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionStatuss As InsCollection(Of Objects.SystemData.ClaimTransactionStatus)
            Get
                If m_ClaimTransactionStatuss Is Nothing Then
                    m_ClaimTransactionStatuss = New InsCollection(Of Objects.SystemData.ClaimTransactionStatus)
                End If
                Return m_ClaimTransactionStatuss
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionStatus(claimTransactionStatusId As Integer) As Objects.SystemData.ClaimTransactionStatus
            Get
                ' The lookup searches ClaimTransactionStatuss by ClaimTransactionStatusId.
                Return Me.ClaimTransactionStatuss.ItemByKey(Function(x) x.ClaimTransactionStatusId = claimTransactionStatusId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionType"

        ''' <summary>System loaded collection of transactionTypeRef data</summary>
        Public ReadOnly Property ClaimTransactionTypes As InsCollection(Of Objects.SystemData.ClaimTransactionType)
            Get
                ' The field is Nothing until the first read, when an empty collection is created
                ' in its place.
                If m_ClaimTransactionTypes Is Nothing Then
                    m_ClaimTransactionTypes = New InsCollection(Of Objects.SystemData.ClaimTransactionType)
                End If
                Return m_ClaimTransactionTypes
            End Get
        End Property

        ''' <summary>
        ''' This property returns only the transaction types whose ClaimTransactionCategoryId equals
        ''' the argument; for category 4, types tagged with any other category are left out. The
        ''' filter runs again on every call, and nothing is cached here.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionTypesFilteredByCategory(claimTransactionCategoryId As Integer) As InsCollection(Of Objects.SystemData.ClaimTransactionType)
            Get
                ' Filtering reads through ClaimTransactionTypes, so it never works on an
                ' unallocated field, and its result can only hold entries that are in the full
                ' collection.
                Return Me.ClaimTransactionTypes.Filter(Function(x) x.ClaimTransactionCategoryId = claimTransactionCategoryId)
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionType(claimTransactionTypeId As Integer) As Objects.SystemData.ClaimTransactionType
            Get
                ' The single-type lookup uses ClaimTransactionTypeId, whereas the filtered view
                ' above uses the category id.
                Return Me.ClaimTransactionTypes.ItemByKey(Function(x) x.ClaimTransactionTypeId = claimTransactionTypeId)
            End Get
        End Property

#End Region

#Region "ClaimTransactionVoidReason"

        ''' <summary>
        ''' Void reasons use their own lazily created backing collection.
        ''' </summary>
        Public ReadOnly Property ClaimTransactionVoidReasons As InsCollection(Of Objects.SystemData.ClaimTransactionVoidReason)
            Get
                If m_ClaimTransactionVoidReasons Is Nothing Then
                    m_ClaimTransactionVoidReasons = New InsCollection(Of Objects.SystemData.ClaimTransactionVoidReason)
                End If
                Return m_ClaimTransactionVoidReasons
            End Get
        End Property

        Public ReadOnly Property ClaimTransactionVoidReason(claimTransactionVoidReasonId As Integer) As Objects.SystemData.ClaimTransactionVoidReason
            Get
                ' The argument is matched against ClaimTransactionVoidReasonId.
                Return Me.ClaimTransactionVoidReasons.ItemByKey(Function(x) x.ClaimTransactionVoidReasonId = claimTransactionVoidReasonId)
            End Get
        End Property

#End Region

#Region "ClaimType"

        ''' <summary>System loaded collection of claimTypeRef data</summary>
        Public ReadOnly Property ClaimTypes As InsCollection(Of Objects.SystemData.ClaimType)
            Get
                ' The claim type collection is created here on first read; after that, this getter
                ' returns the same instance.
                If m_ClaimTypes Is Nothing Then
                    m_ClaimTypes = New InsCollection(Of Objects.SystemData.ClaimType)
                End If
                Return m_ClaimTypes
            End Get
        End Property

        Public ReadOnly Property ClaimType(claimTypeId As Integer) As Objects.SystemData.ClaimType
            Get
                ' The lookup compares ClaimTypeId with the argument. An id of 1, for example,
                ' selects the entry whose ClaimTypeId is 1.
                Return Me.ClaimTypes.ItemByKey(Function(x) x.ClaimTypeId = claimTypeId)
            End Get
        End Property

#End Region

#Region "ClaimVehicleImpactPointType"

        ''' <summary>
        ''' The vehicle impact point type collection is created lazily.
        ''' </summary>
        Public ReadOnly Property ClaimVehicleImpactPointTypes As InsCollection(Of Objects.SystemData.ClaimVehicleImpactPointType)
            Get
                If m_ClaimVehicleImpactPointTypes Is Nothing Then
                    m_ClaimVehicleImpactPointTypes = New InsCollection(Of Objects.SystemData.ClaimVehicleImpactPointType)
                End If
                Return m_ClaimVehicleImpactPointTypes
            End Get
        End Property

        Public ReadOnly Property ClaimVehicleImpactPointType(claimVehicleImpactPointTypeId As Integer) As Objects.SystemData.ClaimVehicleImpactPointType
            Get
                ' The argument is compared with each entry's ClaimVehicleImpactPointTypeId.
                Return Me.ClaimVehicleImpactPointTypes.ItemByKey(Function(x) x.ClaimVehicleImpactPointTypeId = claimVehicleImpactPointTypeId)
            End Get
        End Property

#End Region

#Region "ClaimantCauseOfInjuryCategoryType"

        ''' <summary>
        ''' Injury cause categories have their own collection. Its ids are the values that the
        ''' cause-type filter further down compares against.
        ''' </summary>
        Public ReadOnly Property ClaimantCauseOfInjuryCategoryTypes As InsCollection(Of Objects.SystemData.ClaimantCauseOfInjuryCategoryType)
            Get
                If m_ClaimantCauseOfInjuryCategoryTypes Is Nothing Then
                    m_ClaimantCauseOfInjuryCategoryTypes = New InsCollection(Of Objects.SystemData.ClaimantCauseOfInjuryCategoryType)
                End If
                Return m_ClaimantCauseOfInjuryCategoryTypes
            End Get
        End Property

        Public ReadOnly Property ClaimantCauseOfInjuryCategoryType(claimantCauseOfInjuryCategoryTypeId As Integer) As Objects.SystemData.ClaimantCauseOfInjuryCategoryType
            Get
                ' The lookup matches ClaimantCauseOfInjuryCategoryTypeId, the same key that the
                ' cause types carry to point at their category.
                Return Me.ClaimantCauseOfInjuryCategoryTypes.ItemByKey(Function(x) x.ClaimantCauseOfInjuryCategoryTypeId = claimantCauseOfInjuryCategoryTypeId)
            End Get
        End Property

#End Region

#Region "ClaimantCauseOfInjuryType"

        ''' <summary>
        ''' This parameterless property owns the lazily created cause-of-injury type collection, and
        ''' the overload below depends on it.
        ''' </summary>
        Public ReadOnly Property ClaimantCauseOfInjuryTypes As InsCollection(Of Objects.SystemData.ClaimantCauseOfInjuryType)
            Get
                If m_ClaimantCauseOfInjuryTypes Is Nothing Then
                    m_ClaimantCauseOfInjuryTypes = New InsCollection(Of Objects.SystemData.ClaimantCauseOfInjuryType)
                End If
                Return m_ClaimantCauseOfInjuryTypes
            End Get
        End Property

        Public ReadOnly Property ClaimantCauseOfInjuryType(claimantCauseOfInjuryTypeId As Integer) As Objects.SystemData.ClaimantCauseOfInjuryType
            Get
                ' The single-type lookup matches ClaimantCauseOfInjuryTypeId.
                Return Me.ClaimantCauseOfInjuryTypes.ItemByKey(Function(x) x.ClaimantCauseOfInjuryTypeId = claimantCauseOfInjuryTypeId)
            End Get
        End Property

        ''' <summary>
        ''' This property overloads ClaimantCauseOfInjuryTypes by parameter list. Inside it, the
        ''' argument-free call binds to the parameterless collection property, not to itself, so the
        ''' getter does not recurse.
        ''' </summary>
        Public ReadOnly Property ClaimantCauseOfInjuryTypes(categoryId As Integer) As InsCollection(Of Objects.SystemData.ClaimantCauseOfInjuryType)
            Get
                ' Only the cause types whose ClaimantCauseOfInjuryCategoryTypeId equals categoryId
                ' are kept. A category fetched through ClaimantCauseOfInjuryCategoryType(3), for
                ' example, pairs with this call made with 3.
                Return Me.ClaimantCauseOfInjuryTypes.Filter(Function(x) x.ClaimantCauseOfInjuryCategoryTypeId = categoryId)
            End Get
        End Property

#End Region

#Region "ClaimantInjuredBodyPart"

        ''' <summary>
        ''' The collection of injured body parts is allocated on first use.
        ''' </summary>
        Public ReadOnly Property ClaimantInjuredBodyParts As InsCollection(Of Objects.SystemData.ClaimantInjuredBodyPart)
            Get
                If m_ClaimantInjuredBodyParts Is Nothing Then
                    m_ClaimantInjuredBodyParts = New InsCollection(Of Objects.SystemData.ClaimantInjuredBodyPart)
                End If
                Return m_ClaimantInjuredBodyParts
            End Get
        End Property

        Public ReadOnly Property ClaimantInjuredBodyPart(claimantInjuredBodyPartId As Integer) As Objects.SystemData.ClaimantInjuredBodyPart
            Get
                ' The argument is matched against ClaimantInjuredBodyPartId.
                Return Me.ClaimantInjuredBodyParts.ItemByKey(Function(x) x.ClaimantInjuredBodyPartId = claimantInjuredBodyPartId)
            End Get
        End Property

        Public ReadOnly Property ClaimantInjuredBodyPartsFilteredByCategory(category As Integer) As InsCollection(Of Objects.SystemData.ClaimantInjuredBodyPart)
            Get
                ' This filter keys on ClaimantInjuredBodyPartCategoryId, the same id that
                ' ClaimantInjuredBodyPartCategory below looks up, so a category's id returns its
                ' body parts here.
                Return Me.ClaimantInjuredBodyParts.Filter(Function(x) x.ClaimantInjuredBodyPartCategoryId = category)
            End Get
        End Property

#End Region


#Region "ClaimantInjuredBodyPartCategory"

        ''' <summary>
        ''' Body part categories use a lazily created backing field of their own.
        ''' </summary>
        Public ReadOnly Property ClaimantInjuredBodyPartCategories As InsCollection(Of Objects.SystemData.ClaimantInjuredBodyPartCategory)
            Get
                If m_ClaimantInjuredBodyPartCategories Is Nothing Then
                    m_ClaimantInjuredBodyPartCategories = New InsCollection(Of Objects.SystemData.ClaimantInjuredBodyPartCategory)
                End If
                Return m_ClaimantInjuredBodyPartCategories
            End Get
        End Property

        Public ReadOnly Property ClaimantInjuredBodyPartCategory(claimantInjuredBodyPartCategoryId As Integer) As Objects.SystemData.ClaimantInjuredBodyPartCategory
            Get
                ' The lookup compares ClaimantInjuredBodyPartCategoryId with the argument.
                Return Me.ClaimantInjuredBodyPartCategories.ItemByKey(Function(x) x.ClaimantInjuredBodyPartCategoryId = claimantInjuredBodyPartCategoryId)
            End Get
        End Property

#End Region

#Region "ClaimantNatureOfInjury"

        ''' <summary>
        ''' The field and property names end in "Injurys", while the filter below is spelled
        ''' "Injuries"; each must be used exactly as declared.
        ''' </summary>
        Public ReadOnly Property ClaimantNatureOfInjurys As InsCollection(Of Objects.SystemData.ClaimantNatureOfInjury)
            Get
                If m_ClaimantNatureOfInjurys Is Nothing Then
                    m_ClaimantNatureOfInjurys = New InsCollection(Of Objects.SystemData.ClaimantNatureOfInjury)
                End If
                Return m_ClaimantNatureOfInjurys
            End Get
        End Property

        Public ReadOnly Property ClaimantNatureOfInjury(claimantNatureOfInjuryId As Integer) As Objects.SystemData.ClaimantNatureOfInjury
            Get
                ' The argument is matched against ClaimantNatureOfInjuryId.
                Return Me.ClaimantNatureOfInjurys.ItemByKey(Function(x) x.ClaimantNatureOfInjuryId = claimantNatureOfInjuryId)
            End Get
        End Property

        Public ReadOnly Property ClaimantNatureOfInjuriesFilteredByCategory(category As Integer) As InsCollection(Of Objects.SystemData.ClaimantNatureOfInjury)
            Get
                ' Only injury natures whose ClaimantNatureOfInjuryCategoryId equals the argument
                ' are kept; that key is the one used by ClaimantNatureOfInjuryCategory below.
                Return Me.ClaimantNatureOfInjurys.Filter(Function(x) x.ClaimantNatureOfInjuryCategoryId = category)
            End Get
        End Property

#End Region

#Region "ClaimantNatureOfInjuryCategory"

        ''' <summary>
        ''' The collection of nature-of-injury categories is created lazily and shared across reads.
        ''' </summary>
        Public ReadOnly Property ClaimantNatureOfInjuryCategorys As InsCollection(Of Objects.SystemData.ClaimantNatureOfInjuryCategory)
            Get
                If m_ClaimantNatureOfInjuryCategorys Is Nothing Then
                    m_ClaimantNatureOfInjuryCategorys = New InsCollection(Of Objects.SystemData.ClaimantNatureOfInjuryCategory)
                End If
                Return m_ClaimantNatureOfInjuryCategorys
            End Get
        End Property

        Public ReadOnly Property ClaimantNatureOfInjuryCategory(claimantNatureOfInjuryCategoryId As Integer) As Objects.SystemData.ClaimantNatureOfInjuryCategory
            Get
                ' The lookup searches by ClaimantNatureOfInjuryCategoryId.
                Return Me.ClaimantNatureOfInjuryCategorys.ItemByKey(Function(x) x.ClaimantNatureOfInjuryCategoryId = claimantNatureOfInjuryCategoryId)
            End Get
        End Property

#End Region

#Region "ClaimsDashboardColumnType"

        ''' <summary>
        ''' Dashboard column types follow the same create-once getter.
        ''' </summary>
        Public ReadOnly Property ClaimsDashboardColumnTypes As InsCollection(Of Objects.SystemData.ClaimsDashboardColumnType)
            Get
                If m_ClaimsDashboardColumnTypes Is Nothing Then
                    m_ClaimsDashboardColumnTypes = New InsCollection(Of Objects.SystemData.ClaimsDashboardColumnType)
                End If
                Return m_ClaimsDashboardColumnTypes
            End Get
        End Property

        Public ReadOnly Property ClaimsDashboardColumnType(claimsDashboardColumnTypeId As Integer) As Objects.SystemData.ClaimsDashboardColumnType
            Get
                ' The argument is compared with ClaimsDashboardColumnTypeId.
                Return Me.ClaimsDashboardColumnTypes.ItemByKey(Function(x) x.ClaimsDashboardColumnTypeId = claimsDashboardColumnTypeId)
            End Get
        End Property

#End Region
#Region "ClassificationTypeCategory"

        ''' <summary>
        ''' Classification type categories are created on first access.
        ''' </summary>
        Public ReadOnly Property ClassificationTypeCategories As InsCollection(Of Objects.SystemData.ClassificationTypeCategory)
            Get
                If m_ClassificationTypeCategories Is Nothing Then
                    m_ClassificationTypeCategories = New InsCollection(Of Objects.SystemData.ClassificationTypeCategory)
                End If
                Return m_ClassificationTypeCategories
            End Get
        End Property

        Public ReadOnly Property ClassificationTypeCategory(classificationTypeCategoryId As Integer) As Objects.SystemData.ClassificationTypeCategory
            Get
                ' The lookup matches ClassificationTypeCategoryId.
                Return Me.ClassificationTypeCategories.ItemByKey(Function(x) x.ClassificationTypeCategoryId = classificationTypeCategoryId)
            End Get
        End Property

#End Region


#Region "CLMRatingBase"

        ''' <summary>
        ''' The rating base collection is created on the first read of CLMRatingBases.
        ''' </summary>
        Public ReadOnly Property CLMRatingBases As InsCollection(Of Objects.SystemData.CLMRatingBase)
            Get
                If m_CLMRatingBases Is Nothing Then
                    m_CLMRatingBases = New InsCollection(Of Objects.SystemData.CLMRatingBase)
                End If
                Return m_CLMRatingBases
            End Get
        End Property

        Public ReadOnly Property CLMRatingBase(clmRatingBaseId As Integer) As Objects.SystemData.CLMRatingBase
            Get
                ' Visual Basic names are case-insensitive. The x-qualified CLMRatingBaseId is the
                ' item's property, while the bare clmRatingBaseId is the parameter, so the two do
                ' not collide.
                Return Me.CLMRatingBases.ItemByKey(Function(x) x.CLMRatingBaseId = clmRatingBaseId)
            End Get
        End Property

#End Region

#Region "CLMSubsection"

        Public ReadOnly Property CLMSubsections As InsCollection(Of Objects.SystemData.CLMSubsection)
            Get
                ' As with every getter here, the field is created only when it is found to be
                ' Nothing.
                If m_CLMSubsections Is Nothing Then
                    m_CLMSubsections = New InsCollection(Of Objects.SystemData.CLMSubsection)
                End If
                Return m_CLMSubsections
            End Get
        End Property

        Public ReadOnly Property CLMSubsection(clmSubsectionId As Integer) As Objects.SystemData.CLMSubsection
            Get
                ' The x-qualified CLMSubsectionId refers to the item's property, and the bare name
                ' is the argument.
                Return Me.CLMSubsections.ItemByKey(Function(x) x.CLMSubsectionId = clmSubsectionId)
            End Get
        End Property

#End Region

#Region "ClueAutoValidation"

        ''' <summary>
        ''' The Clue auto validation collection is allocated lazily.
        ''' </summary>
        Public ReadOnly Property ClueAutoValidations As InsCollection(Of Objects.SystemData.ClueAutoValidation)
            Get
                If m_ClueAutoValidations Is Nothing Then
                    m_ClueAutoValidations = New InsCollection(Of Objects.SystemData.ClueAutoValidation)
                End If
                Return m_ClueAutoValidations
            End Get
        End Property

        Public ReadOnly Property ClueAutoValidation(clueAutoValidationsId As Integer) As Objects.SystemData.ClueAutoValidation
            Get
                ' The parameter is spelled clueAutoValidationsId and is compared with the item's
                ' ClueAutoValidationId property.
                Return Me.ClueAutoValidations.ItemByKey(Function(x) x.ClueAutoValidationId = clueAutoValidationsId)
            End Get
        End Property

#End Region


#Region "CommunityMappingType"

        ''' <summary>
        ''' The community mapping type collection is created on first read and then reused.
        ''' </summary>
        Public ReadOnly Property CommunityMappingTypes As InsCollection(Of Objects.SystemData.CommunityMappingType)
            Get
                If m_CommunityMappingTypes Is Nothing Then
                    m_CommunityMappingTypes = New InsCollection(Of Objects.SystemData.CommunityMappingType)
                End If
                Return m_CommunityMappingTypes
            End Get
        End Property

        Public ReadOnly Property CommunityMappingType(communityMappingTypeId As Integer) As Objects.SystemData.CommunityMappingType
            Get
                ' The lookup matches CommunityMappingTypeId against the argument, with the same
                ' ItemByKey behaviour on a missing id as every other lookup here.
                Return Me.CommunityMappingTypes.ItemByKey(Function(x) x.CommunityMappingTypeId = communityMappingTypeId)
            End Get
        End Property

#End Region


#End Region


    End Class

End Namespace
