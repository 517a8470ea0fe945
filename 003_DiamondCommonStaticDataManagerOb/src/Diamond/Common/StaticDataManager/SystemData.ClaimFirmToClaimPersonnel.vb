Option Explicit On
Option Strict On

Imports Diamond.Common.StaticDataManager.Objects
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.StaticDataManager.Variables

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class SystemData
        Inherits DataObjectBase

        ''' <summary>
        ''' Provides a list of ClaimFirmType objects
        ''' </summary>
        Public ReadOnly Property ClaimFirmTypes As InsCollection(Of ClaimFirmType)
            Get
                ' Creating the list on first read means callers never receive Nothing and can add
                ' to it or loop over it at once. It stays empty until something fills it.
                If m_ClaimFirmTypes Is Nothing Then m_ClaimFirmTypes = New InsCollection(Of ClaimFirmType)
                ' Every later read returns this same instance, so items added through it stay in
                ' the shared cache.
                Return m_ClaimFirmTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimFirmType given a ClaimFirmType ID
        ''' </summary>
        ''' <param name="claimFirmTypeId">The ID of the ClaimFirmType that will be retrieved</param>
        ''' <returns>Returns an ClaimFirmType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimFirmType(ByVal claimFirmTypeId As Integer) As ClaimFirmType
            Get
                ' This reads through ClaimFirmTypes rather than the field. A lookup made before
                ' any data is loaded therefore searches an empty list and returns Nothing instead
                ' of failing.
                Return ClaimFirmTypes.ItemByKey(Function(item) item.ClaimFirmTypeId = claimFirmTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimFirstPartySubroFileStatus objects
        ''' </summary>
        Public ReadOnly Property ClaimFirstPartySubroFileStatuses As InsCollection(Of ClaimFirstPartySubroFileStatus)
            Get
                ' The empty list is created only while the field is Nothing, so filling it later
                ' is not undone by another read.
                If m_ClaimFirstPartySubroFileStatuses Is Nothing Then m_ClaimFirstPartySubroFileStatuses = New InsCollection(Of ClaimFirstPartySubroFileStatus)
                ' Callers share this one instance, and changes made through it are seen by every
                ' later reader.
                Return m_ClaimFirstPartySubroFileStatuses
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimFirstPartySubroFileStatus given a ClaimFirstPartySubroFileStatus ID
        ''' </summary>
        ''' <param name="claimFirstPartySubroFileStatusId">The ID of the ClaimFirstPartySubroFileStatus that will be retrieved</param>
        ''' <returns>Returns an ClaimFirstPartySubroFileStatus object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimFirstPartySubroFileStatus(ByVal claimFirstPartySubroFileStatusId As Integer) As ClaimFirstPartySubroFileStatus
            Get
                ' The match is on Id alone. Any other property of the entry plays no part in the
                ' lookup.
                Return ClaimFirstPartySubroFileStatuses.ItemByKey(Function(item) item.ClaimFirstPartySubroFileStatusId = claimFirstPartySubroFileStatusId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimFormGroup objects
        ''' </summary>
        Public ReadOnly Property ClaimFormGroups As InsCollection(Of ClaimFormGroup)
            Get
                ' Callers get an empty list rather than Nothing before any form groups are loaded.
                If m_ClaimFormGroups Is Nothing Then m_ClaimFormGroups = New InsCollection(Of ClaimFormGroup)
                Return m_ClaimFormGroups
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimFormGroup given a ClaimFormGroup ID
        ''' </summary>
        ''' <param name="claimFormGroupId">The ID of the ClaimFormGroup that will be retrieved</param>
        ''' <returns>Returns an ClaimFormGroup object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimFormGroup(ByVal claimFormGroupId As Integer) As ClaimFormGroup
            Get
                ' The ID is captured by the lambda and compared exactly. An ID that no entry has
                ' gives Nothing.
                Return ClaimFormGroups.ItemByKey(Function(item) item.ClaimFormGroupId = claimFormGroupId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimFormLevel objects
        ''' </summary>
        Public ReadOnly Property ClaimFormLevels As InsCollection(Of ClaimFormLevel)
            Get
                ' Lazily created so that reading the list never needs a Nothing check.
                If m_ClaimFormLevels Is Nothing Then m_ClaimFormLevels = New InsCollection(Of ClaimFormLevel)
                Return m_ClaimFormLevels
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimFormLevel given a ClaimFormLevel ID
        ''' </summary>
        ''' <param name="claimFormLevelId">The ID of the ClaimFormLevel that will be retrieved</param>
        ''' <returns>Returns an ClaimFormLevel object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimFormLevel(ByVal claimFormLevelId As Integer) As ClaimFormLevel
            Get
                ' This goes through ClaimFormLevels, so the lazy creation above also covers a
                ' lookup made first.
                Return ClaimFormLevels.ItemByKey(Function(item) item.ClaimFormLevelId = claimFormLevelId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimFormType objects
        ''' </summary>
        Public ReadOnly Property ClaimFormTypes As InsCollection(Of ClaimFormType)
            Get
                ' The field is filled only on the first read that finds it Nothing. Later reads
                ' leave the existing list in place.
                If m_ClaimFormTypes Is Nothing Then m_ClaimFormTypes = New InsCollection(Of ClaimFormType)
                Return m_ClaimFormTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimFormType given a ClaimFormType ID
        ''' </summary>
        ''' <param name="claimFormTypeId">The ID of the ClaimFormType that will be retrieved</param>
        ''' <returns>Returns an ClaimFormType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimFormType(ByVal claimFormTypeId As Integer) As ClaimFormType
            Get
                ' An ID with no matching entry returns Nothing, so callers must check the result
                ' before using it.
                Return ClaimFormTypes.ItemByKey(Function(item) item.ClaimFormTypeId = claimFormTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimImpactSeverityType objects
        ''' </summary>
        Public ReadOnly Property ClaimImpactSeverityTypes As InsCollection(Of ClaimImpactSeverityType)
            Get
                ' Callers get an empty list rather than Nothing until severity types are loaded.
                If m_ClaimImpactSeverityTypes Is Nothing Then m_ClaimImpactSeverityTypes = New InsCollection(Of ClaimImpactSeverityType)
                Return m_ClaimImpactSeverityTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimImpactSeverityType given a ClaimImpactSeverityType ID
        ''' </summary>
        ''' <param name="claimImpactSeverityTypeId">The ID of the ClaimImpactSeverityType that will be retrieved</param>
        ''' <returns>Returns an ClaimImpactSeverityType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimImpactSeverityType(ByVal claimImpactSeverityTypeId As Integer) As ClaimImpactSeverityType
            Get
                ' The match is on Id only. Zero or a negative ID is compared like any other value.
                Return ClaimImpactSeverityTypes.ItemByKey(Function(item) item.ClaimImpactSeverityTypeId = claimImpactSeverityTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLiabilityDecisionType objects
        ''' </summary>
        Public ReadOnly Property ClaimLiabilityDecisionTypes As InsCollection(Of ClaimLiabilityDecisionType)
            Get
                ' Lazily created, so the list is never Nothing once this getter has run.
                If m_ClaimLiabilityDecisionTypes Is Nothing Then m_ClaimLiabilityDecisionTypes = New InsCollection(Of ClaimLiabilityDecisionType)
                Return m_ClaimLiabilityDecisionTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLiabilityDecisionType given a ClaimLiabilityDecisionType ID
        ''' </summary>
        ''' <param name="ClaimLiabilityDecisionTypeId">The ID of the ClaimLiabilityDecisionType that will be retrieved</param>
        ''' <returns>Returns an ClaimLiabilityDecisionType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLiabilityDecisionType(ByVal ClaimLiabilityDecisionTypeId As Integer) As ClaimLiabilityDecisionType
            Get
                ' This reads through ClaimLiabilityDecisionTypes, so the lookup works on an empty
                ' list before data is loaded and returns Nothing.
                Return ClaimLiabilityDecisionTypes.ItemByKey(Function(item) item.ClaimLiabilityDecisionTypeId = ClaimLiabilityDecisionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLitigationClosureType objects
        ''' </summary>
        Public ReadOnly Property ClaimLitigationClosureTypes As InsCollection(Of ClaimLitigationClosureType)
            Get
                ' An empty list is created only while the field is Nothing. An existing list is
                ' never replaced.
                If m_ClaimLitigationClosureTypes Is Nothing Then m_ClaimLitigationClosureTypes = New InsCollection(Of ClaimLitigationClosureType)
                Return m_ClaimLitigationClosureTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLitigationClosureType given a ClaimLitigationClosureType ID
        ''' </summary>
        ''' <param name="claimLitigationClosureTypeId">The ID of the ClaimLitigationClosureType that will be retrieved</param>
        ''' <returns>Returns an ClaimLitigationClosureType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLitigationClosureType(ByVal claimLitigationClosureTypeId As Integer) As ClaimLitigationClosureType
            Get
                ' An ID with no entry gives Nothing rather than an error.
                Return ClaimLitigationClosureTypes.ItemByKey(Function(item) item.ClaimLitigationClosureTypeId = claimLitigationClosureTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLitigationCode objects
        ''' </summary>
        Public ReadOnly Property ClaimLitigationCodes As InsCollection(Of ClaimLitigationCode)
            Get
                ' Reading this property is enough to create the list, so callers can add codes to
                ' it directly.
                If m_ClaimLitigationCodes Is Nothing Then m_ClaimLitigationCodes = New InsCollection(Of ClaimLitigationCode)
                Return m_ClaimLitigationCodes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLitigationCode given a ClaimLitigationCode ID
        ''' </summary>
        ''' <param name="claimLitigationCodeId">The ID of the ClaimLitigationCode that will be retrieved</param>
        ''' <returns>Returns an ClaimLitigationCode object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLitigationCode(ByVal claimLitigationCodeId As Integer) As ClaimLitigationCode
            Get
                ' The match is on Id alone. Codes that share other values are still told apart by
                ' Id.
                Return ClaimLitigationCodes.ItemByKey(Function(item) item.ClaimLitigationCodeId = claimLitigationCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLitigationCounty objects
        ''' </summary>
        Public ReadOnly Property ClaimLitigationCounties As InsCollection(Of ClaimLitigationCounty)
            Get
                ' Lazily created, so loading or looping over the counties needs no Nothing check.
                If m_ClaimLitigationCounties Is Nothing Then m_ClaimLitigationCounties = New InsCollection(Of ClaimLitigationCounty)
                Return m_ClaimLitigationCounties
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLitigationCounty given a County ID
        ''' </summary>
        ''' <param name="countyId">The ID of the county that will be retrieved</param>
        ''' <returns>Returns an ClaimLitigationCounty object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLitigationCounty(ByVal countyId As Integer) As ClaimLitigationCounty
            Get
                ' The county ID is compared with each entry's own Id, the same key every other
                ' lookup in this class uses.
                Return ClaimLitigationCounties.ItemByKey(Function(item) item.CountyId = countyId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLitigationCourtType objects
        ''' </summary>
        Public ReadOnly Property ClaimLitigationCourtTypes As InsCollection(Of ClaimLitigationCourtType)
            Get
                ' Callers share the single list created here.
                If m_ClaimLitigationCourtTypes Is Nothing Then m_ClaimLitigationCourtTypes = New InsCollection(Of ClaimLitigationCourtType)
                Return m_ClaimLitigationCourtTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLitigationCourtType given a ClaimLitigationCourtType ID
        ''' </summary>
        ''' <param name="claimLitigationCourtTypeId">The ID of the ClaimLitigationCourtType that will be retrieved</param>
        ''' <returns>Returns an ClaimLitigationCourtType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLitigationCourtType(ByVal claimLitigationCourtTypeId As Integer) As ClaimLitigationCourtType
            Get
                ' This goes through the property, so a lookup made before loading searches an
                ' empty list.
                Return ClaimLitigationCourtTypes.ItemByKey(Function(item) item.ClaimLitigationCourtTypeId = claimLitigationCourtTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLitigationStatus objects
        ''' </summary>
        Public ReadOnly Property ClaimLitigationStatuses As InsCollection(Of ClaimLitigationStatus)
            Get
                ' The list is created on first read and reused afterwards.
                If m_ClaimLitigationStatuses Is Nothing Then m_ClaimLitigationStatuses = New InsCollection(Of ClaimLitigationStatus)
                Return m_ClaimLitigationStatuses
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLitigationStatus given a ClaimLitigationStatus ID
        ''' </summary>
        ''' <param name="claimLitigationStatusId">The ID of the ClaimLitigationStatus that will be retrieved</param>
        ''' <returns>Returns an ClaimLitigationStatus object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLitigationStatus(ByVal claimLitigationStatusId As Integer) As ClaimLitigationStatus
            Get
                ' An ID with no entry returns Nothing.
                Return ClaimLitigationStatuses.ItemByKey(Function(item) item.ClaimLitigationStatusId = claimLitigationStatusId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimLocationOfLossType objects
        ''' </summary>
        Public ReadOnly Property ClaimLocationOfLossTypes As InsCollection(Of ClaimLocationOfLossType)
            Get
                ' Lazily created, so the list exists even when no loss locations have been loaded.
                If m_ClaimLocationOfLossTypes Is Nothing Then m_ClaimLocationOfLossTypes = New InsCollection(Of ClaimLocationOfLossType)
                Return m_ClaimLocationOfLossTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimLocationOfLossType given a ClaimLocationOfLossType ID
        ''' </summary>
        ''' <param name="claimLocationOfLossTypeId">The ID of the ClaimLocationOfLossType that will be retrieved</param>
        ''' <returns>Returns an ClaimLocationOfLossType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimLocationOfLossType(ByVal claimLocationOfLossTypeId As Integer) As ClaimLocationOfLossType
            Get
                ' The match is on Id only. Callers must handle Nothing for an unknown ID.
                Return ClaimLocationOfLossTypes.ItemByKey(Function(item) item.ClaimLocationOfLossTypeId = claimLocationOfLossTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Provides a list of ClaimLossTypeQuestion objects
        ''' </summary>
        Public ReadOnly Property ClaimLossTypeQuestions As InsCollection(Of ClaimLossTypeQuestion)
            Get
                ' Both question filters below read through this property, so they also see an
                ' empty list before loading rather than failing.
                If m_ClaimLossTypeQuestions Is Nothing Then m_ClaimLossTypeQuestions = New InsCollection(Of ClaimLossTypeQuestion)
                Return m_ClaimLossTypeQuestions
            End Get
        End Property

        ''' <summary>
        ''' Retrieves all of the ClaimLossTypeQuestions for the given claimLossTypeId
        ''' </summary>
        ''' <param name="claimLossTypeId">The ID of the loss type that will be retrieved</param>
        ''' <returns>Returns a InsCollection(Of ClaimLossTypeQuestion) containing the list of questions.</returns>
        Public ReadOnly Property ClaimLossTypeQuestionsByLossType(ByVal claimLossTypeId As Integer) As InsCollection(Of ClaimLossTypeQuestion)
            Get
                ' Only the loss type is tested, so questions of every category for that loss type
                ' come back together. ClaimLossTypeQuestionsByCategory narrows the result to one
                ' category.
                Return ClaimLossTypeQuestions.Filter(Function(item) item.ClaimLossTypeId = claimLossTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the questions that belong to one loss type and one question category at once. A
        ''' question that matches only one of the two IDs is left out.
        ''' </summary>
        Public ReadOnly Property ClaimLossTypeQuestionsByCategory(ByVal claimLossTypeId As Integer, ByVal claimLossTypeQuestionCategoryTypeId As Integer) As InsCollection(Of ClaimLossTypeQuestion)
            Get
                ' Both IDs must match. For example, loss type 4 with category 2 leaves out a
                ' question of loss type 4 in category 3. AndAlso skips the category test once the
                ' loss type differs.
                Return ClaimLossTypeQuestions.Filter(Function(item) item.ClaimLossTypeId = claimLossTypeId AndAlso item.ClaimLossTypeQuestionCategoryTypeId = claimLossTypeQuestionCategoryTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Provides a list of ClaimNegligenceType objects
        ''' </summary>
        Public ReadOnly Property ClaimNegligenceTypes As InsCollection(Of ClaimNegligenceType)
            Get
                ' Created empty on first read and reused on every later read.
                If m_ClaimNegligenceTypes Is Nothing Then m_ClaimNegligenceTypes = New InsCollection(Of ClaimNegligenceType)
                Return m_ClaimNegligenceTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimNegligenceType given a ClaimNegligenceType ID
        ''' </summary>
        ''' <param name="claimNegligenceTypeId">The ID of the ClaimNegligenceType that will be retrieved</param>
        ''' <returns>Returns an ClaimNegligenceType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimNegligenceType(ByVal claimNegligenceTypeId As Integer) As ClaimNegligenceType
            Get
                ' This goes through ClaimNegligenceTypes, so the lazy creation also covers a
                ' lookup made first.
                Return ClaimNegligenceTypes.ItemByKey(Function(item) item.ClaimNegligenceTypeId = claimNegligenceTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimNotifyUwLevel objects
        ''' </summary>
        Public ReadOnly Property ClaimNotifyUwLevels As InsCollection(Of ClaimNotifyUwLevel)
            Get
                ' Lazily created, so the list is never Nothing once read.
                If m_ClaimNotifyUwLevels Is Nothing Then m_ClaimNotifyUwLevels = New InsCollection(Of ClaimNotifyUwLevel)
                Return m_ClaimNotifyUwLevels
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimNotifyUwLevel given a ClaimNotifyUwLevel ID
        ''' </summary>
        ''' <param name="claimNotifyUwLevelId">The ID of the ClaimNotifyUwLevel that will be retrieved</param>
        ''' <returns>Returns an ClaimNotifyUwLevel object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimNotifyUwLevel(ByVal claimNotifyUwLevelId As Integer) As ClaimNotifyUwLevel
            Get
                ' An ID with no matching entry returns Nothing.
                Return ClaimNotifyUwLevels.ItemByKey(Function(item) item.ClaimNotifyUwLevelId = claimNotifyUwLevelId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimNumberFieldType objects
        ''' </summary>
        Public ReadOnly Property ClaimNumberFieldTypes As InsCollection(Of ClaimNumberFieldType)
            Get
                ' The list is created on first read. Items added through it persist for later
                ' readers.
                If m_ClaimNumberFieldTypes Is Nothing Then m_ClaimNumberFieldTypes = New InsCollection(Of ClaimNumberFieldType)
                Return m_ClaimNumberFieldTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimNumberFieldType given a ClaimNumberFieldType ID
        ''' </summary>
        ''' <param name="claimNumberFieldTypeId">The ID of the ClaimNumberFieldType that will be retrieved</param>
        ''' <returns>Returns an ClaimNumberFieldType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimNumberFieldType(ByVal claimNumberFieldTypeId As Integer) As ClaimNumberFieldType
            Get
                ' The match is on Id alone.
                Return ClaimNumberFieldTypes.ItemByKey(Function(item) item.ClaimNumberFieldTypeId = claimNumberFieldTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimOffice objects
        ''' </summary>
        Public ReadOnly Property ClaimOffices As InsCollection(Of ClaimOffice)
            Get
                ' Lazily created, so offices can be added through this property without a Nothing
                ' check.
                If m_ClaimOffices Is Nothing Then m_ClaimOffices = New InsCollection(Of ClaimOffice)
                Return m_ClaimOffices
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimOffice given a ClaimOffice ID
        ''' </summary>
        ''' <param name="claimOfficeId">The ID of the ClaimOffice that will be retrieved</param>
        ''' <returns>Returns an ClaimOffice object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimOffice(ByVal claimOfficeId As Integer) As ClaimOffice
            Get
                ' This reads through ClaimOffices, so an early lookup finds nothing instead of
                ' failing.
                Return ClaimOffices.ItemByKey(Function(item) item.ClaimOfficeId = claimOfficeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayCycle objects
        ''' </summary>
        Public ReadOnly Property ClaimPayCycles As InsCollection(Of ClaimPayCycle)
            Get
                ' Created empty on first read and shared by all callers afterwards.
                If m_ClaimPayCycles Is Nothing Then m_ClaimPayCycles = New InsCollection(Of ClaimPayCycle)
                Return m_ClaimPayCycles
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayCycle given a ClaimPayCycle ID
        ''' </summary>
        ''' <param name="claimPayCycleId">The ID of the ClaimPayCycle that will be retrieved</param>
        ''' <returns>Returns an ClaimPayCycle object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayCycle(ByVal claimPayCycleId As Integer) As ClaimPayCycle
            Get
                ' An ID with no pay cycle returns Nothing.
                Return ClaimPayCycles.ItemByKey(Function(item) item.ClaimPayCycleId = claimPayCycleId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayType objects
        ''' </summary>
        Public ReadOnly Property ClaimPayTypes As InsCollection(Of ClaimPayType)
            Get
                ' Lazily created. An existing list is never replaced by an empty one.
                If m_ClaimPayTypes Is Nothing Then m_ClaimPayTypes = New InsCollection(Of ClaimPayType)
                Return m_ClaimPayTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayType given a ClaimPayType ID
        ''' </summary>
        ''' <param name="claimPayTypeId">The ID of the ClaimPayType that will be retrieved</param>
        ''' <returns>Returns an ClaimPayType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayType(ByVal claimPayTypeId As Integer) As ClaimPayType
            Get
                ' The match is on Id only.
                Return ClaimPayTypes.ItemByKey(Function(item) item.ClaimPayTypeId = claimPayTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeChangeReason objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeChangeReasons As InsCollection(Of ClaimPayeeChangeReason)
            Get
                ' The list is created on first read and reused afterwards.
                If m_ClaimPayeeChangeReasons Is Nothing Then m_ClaimPayeeChangeReasons = New InsCollection(Of ClaimPayeeChangeReason)
                Return m_ClaimPayeeChangeReasons
            End Get
        End Property


        ''' <summary>
        ''' Retrieves a ClaimPayeeChangeReason given a ClaimPayeeChangeReason ID
        ''' </summary>
        ''' <param name="claimPayeeChangeReasonId">The ID of the ClaimPayeeChangeReason that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeChangeReason object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeChangeReason(ByVal claimPayeeChangeReasonId As Integer) As ClaimPayeeChangeReason
            Get
                ' An ID with no change reason returns Nothing.
                Return ClaimPayeeChangeReasons.ItemByKey(Function(item) item.ClaimPayeeChangeReasonId = claimPayeeChangeReasonId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeLevyType objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeLevyTypes As InsCollection(Of ClaimPayeeLevyType)
            Get
                ' The block form of If does the same lazy creation as the one-line form used by
                ' the other lists.
                If m_ClaimPayeeLevyType Is Nothing Then
                    m_ClaimPayeeLevyType = New InsCollection(Of ClaimPayeeLevyType)
                End If
                ' After the first read, this always returns the instance held in
                ' m_ClaimPayeeLevyType.
                Return m_ClaimPayeeLevyType
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeLevyType given a ClaimPayeeLevyType ID
        ''' </summary>
        ''' <param name="claimPayeeLevyTypeId">The ID of the ClaimPayeeLevyType that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeLevyType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeLevyType(ByVal claimPayeeLevyTypeId As Integer) As ClaimPayeeLevyType
            Get
                ' This goes through ClaimPayeeLevyTypes, so the block above also runs when the
                ' lookup is the first read.
                Return ClaimPayeeLevyTypes.ItemByKey(Function(item) item.ClaimPayeeLevyTypeId = claimPayeeLevyTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeMultiplePartyPayeeRole objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeMultiplePartyPayeeRoles As InsCollection(Of ClaimPayeeMultiplePartyPayeeRole)
            Get
                ' The list is created only when the field is Nothing, so an instance already
                ' filled with roles is never replaced by an empty one.
                If m_ClaimPayeeMultiplePartyPayeeRole Is Nothing Then
                    m_ClaimPayeeMultiplePartyPayeeRole = New InsCollection(Of ClaimPayeeMultiplePartyPayeeRole)
                End If
                ' Every read after the first returns the same instance, so items added through it
                ' stay in the shared cache.
                Return m_ClaimPayeeMultiplePartyPayeeRole
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeMultiplePartyPayeeRole given a ClaimPayeeMultiplePartyPayeeRole ID
        ''' </summary>
        ''' <param name="claimPayeeMultiplePartyPayeeRoleId">The ID of the ClaimPayeeMultiplePartyPayeeRole that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeMultiplePartyPayeeRole object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeMultiplePartyPayeeRole(ByVal claimPayeeMultiplePartyPayeeRoleId As Integer) As ClaimPayeeMultiplePartyPayeeRole
            Get
                ' This reads through ClaimPayeeMultiplePartyPayeeRoles, so an early lookup
                ' searches an empty list.
                Return ClaimPayeeMultiplePartyPayeeRoles.ItemByKey(Function(item) item.ClaimPayeeMultiplePartyPayeeRoleId = claimPayeeMultiplePartyPayeeRoleId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeePhrase objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeePhrases As InsCollection(Of ClaimPayeePhrase)
            Get
                ' Lazily created, so the phrase list is never Nothing once read.
                If m_ClaimPayeePhrases Is Nothing Then m_ClaimPayeePhrases = New InsCollection(Of ClaimPayeePhrase)
                Return m_ClaimPayeePhrases
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeePhrase given a ClaimPayeePhrase ID
        ''' </summary>
        ''' <param name="claimPayeePhraseId">The ID of the ClaimPayeePhrase that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeePhrase object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeePhrase(ByVal claimPayeePhraseId As Integer) As ClaimPayeePhrase
            Get
                ' An ID with no phrase returns Nothing.
                Return ClaimPayeePhrases.ItemByKey(Function(item) item.ClaimPayeePhraseId = claimPayeePhraseId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeQueryType objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeQueryTypes As InsCollection(Of ClaimPayeeQueryType)
            Get
                ' Created empty on first read and shared afterwards.
                If m_ClaimPayeeQueryTypes Is Nothing Then m_ClaimPayeeQueryTypes = New InsCollection(Of ClaimPayeeQueryType)
                Return m_ClaimPayeeQueryTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeQueryType given a ClaimPayeeQueryType ID
        ''' </summary>
        ''' <param name="claimPayeeQueryTypeId">The ID of the ClaimPayeeQueryType that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeQueryType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeQueryType(ByVal claimPayeeQueryTypeId As Integer) As ClaimPayeeQueryType
            Get
                ' The match is on Id only.
                Return ClaimPayeeQueryTypes.ItemByKey(Function(item) item.ClaimPayeeQueryTypeId = claimPayeeQueryTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeStatus objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeStatuss As InsCollection(Of ClaimPayeeStatus)
            Get
                ' Lazily created. The list is empty until payee statuses are added.
                If m_ClaimPayeeStatuss Is Nothing Then m_ClaimPayeeStatuss = New InsCollection(Of ClaimPayeeStatus)
                Return m_ClaimPayeeStatuss
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeStatus given a ClaimPayeeStatus ID
        ''' </summary>
        ''' <param name="claimPayeeStatusId">The ID of the ClaimPayeeStatus that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeStatus object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeStatus(ByVal claimPayeeStatusId As Integer) As ClaimPayeeStatus
            Get
                ' This reads through ClaimPayeeStatuss, so an unknown ID or an unloaded list gives
                ' Nothing.
                Return ClaimPayeeStatuss.ItemByKey(Function(item) item.ClaimPayeeStatusId = claimPayeeStatusId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeSubtype objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeSubtypes As InsCollection(Of ClaimPayeeSubtype)
            Get
                ' The list is created on first read and reused afterwards.
                If m_ClaimPayeeSubtypes Is Nothing Then m_ClaimPayeeSubtypes = New InsCollection(Of ClaimPayeeSubtype)
                Return m_ClaimPayeeSubtypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeSubtype given a ClaimPayeeSubtype ID
        ''' </summary>
        ''' <param name="claimPayeeSubtypeId">The ID of the ClaimPayeeSubtype that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeSubtype object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeSubtype(ByVal claimPayeeSubtypeId As Integer) As ClaimPayeeSubtype
            Get
                ' An ID with no subtype returns Nothing.
                Return ClaimPayeeSubtypes.ItemByKey(Function(item) item.ClaimPayeeSubtypeId = claimPayeeSubtypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPayeeType objects
        ''' </summary>
        Public ReadOnly Property ClaimPayeeTypes As InsCollection(Of ClaimPayeeType)
            Get
                ' Lazily created, so payee types can be added through this property at once.
                If m_ClaimPayeeTypes Is Nothing Then m_ClaimPayeeTypes = New InsCollection(Of ClaimPayeeType)
                Return m_ClaimPayeeTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPayeeType given a ClaimPayeeType ID
        ''' </summary>
        ''' <param name="claimPayeeTypeId">The ID of the ClaimPayeeType that will be retrieved</param>
        ''' <returns>Returns an ClaimPayeeType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPayeeType(ByVal claimPayeeTypeId As Integer) As ClaimPayeeType
            Get
                ' The match is on Id alone.
                Return ClaimPayeeTypes.ItemByKey(Function(item) item.ClaimPayeeTypeId = claimPayeeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPaymentFormType objects. Like the other lists here, it is
        ''' created empty on first read.
        ''' </summary>
        Public ReadOnly Property ClaimPaymentFormTypes As InsCollection(Of ClaimPaymentFormType)
            Get
                If m_ClaimPaymentFormTypes Is Nothing Then m_ClaimPaymentFormTypes = New InsCollection(Of ClaimPaymentFormType)
                Return m_ClaimPaymentFormTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPaymentFormType whose Id equals claimPaymentFormTypeId. It reads
        ''' through ClaimPaymentFormTypes, so calling it before any data is loaded searches an empty
        ''' list.
        ''' </summary>
        Public ReadOnly Property ClaimPaymentFormType(ByVal claimPaymentFormTypeId As Integer) As ClaimPaymentFormType
            Get
                ' An ID with no payment form type returns Nothing.
                Return ClaimPaymentFormTypes.ItemByKey(Function(item) item.ClaimPaymentFormTypeId = claimPaymentFormTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimAssignmentLevel objects
        ''' </summary>
        Public ReadOnly Property ClaimAssignmentLevels As InsCollection(Of ClaimAssignmentLevel)
            Get
                ' Created empty on first read and shared by later readers.
                If m_ClaimAssignmentLevels Is Nothing Then m_ClaimAssignmentLevels = New InsCollection(Of ClaimAssignmentLevel)
                Return m_ClaimAssignmentLevels
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimAssignmentLevel given a ClaimAssignmentLevel ID
        ''' </summary>
        ''' <param name="ClaimAssignmentLevelId">The ID of the ClaimAssignmentLevel that will be retrieved</param>
        ''' <returns>Returns an ClaimAssignmentLevel object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimAssignmentLevel(ByVal ClaimAssignmentLevelId As Integer) As ClaimAssignmentLevel
            Get
                ' This reads through ClaimAssignmentLevels, so a lookup made before loading
                ' searches an empty list.
                Return ClaimAssignmentLevels.ItemByKey(Function(item) item.ClaimAssignmentLevelId = ClaimAssignmentLevelId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPersonnelType objects
        ''' </summary>
        Public ReadOnly Property ClaimPersonnelTypes As InsCollection(Of ClaimPersonnelType)
            Get
                ' Lazily created, so the personnel type list is never Nothing once read.
                If m_ClaimPersonnelTypes Is Nothing Then m_ClaimPersonnelTypes = New InsCollection(Of ClaimPersonnelType)
                Return m_ClaimPersonnelTypes
            End Get
        End Property

        ''' <summary>
        ''' Retrieves a ClaimPersonnelType given a ClaimPersonnelType ID
        ''' </summary>
        ''' <param name="claimPersonnelTypeId">The ID of the ClaimPersonnelType that will be retrieved</param>
        ''' <returns>Returns an ClaimPersonnelType object, or Nothing if it was not found</returns>
        Public ReadOnly Property ClaimPersonnelType(ByVal claimPersonnelTypeId As Integer) As ClaimPersonnelType
            Get
                ' An ID with no personnel type returns Nothing.
                Return ClaimPersonnelTypes.ItemByKey(Function(item) item.ClaimPersonnelTypeId = claimPersonnelTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Provides a list of ClaimPolicyLimitCode objects, created empty on first read.
        ''' </summary>
        Public ReadOnly Property ClaimPolicyLimitCodes As InsCollection(Of ClaimPolicyLimitCode)
            Get
                ' The underscore continues the If onto the next line, so the New applies only when
                ' the field is Nothing.
                If m_ClaimPolicyLimitCodes Is Nothing Then m_ClaimPolicyLimitCodes = _
                    New InsCollection(Of ClaimPolicyLimitCode)
                ' After the first read, this always returns the same instance.
                Return m_ClaimPolicyLimitCodes
            End Get
        End Property

    End Class
End Namespace
