Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Utilities

Namespace Objects.Policy
    Partial Public Class PolicyLevel
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum, Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithCoverages, Interfaces.ICoverageDefaultPlanRiskWithCoverages

#Region "Properties"
        ''' <summary>
        ''' Nearly every setter here hands the backing field, the new value and a name string to
        ''' SetFieldValue instead of assigning the field itself. That is how the level tracks its
        ''' changes for saving, so a new property should follow the same pattern.
        ''' </summary>
        Public Property OverrideFilingLimit As Boolean
            Set(ByVal Value As Boolean)
                ' The scalar setters in this part call SetFieldValue with three arguments. Most
                ' nested objects and collections add a fourth, False, while RateNoReports and
                ' CreditScore pass True.
                SetFieldValue(m_OverrideFilingLimit, Value, "OverrideFilingLimit")
            End Set
            Get
                ' The getter returns the stored flag as it is, and no other field is consulted.
                Return m_OverrideFilingLimit
            End Get
        End Property

        ''' <summary>
        ''' The id is a Short, so values outside -32768 to 32767 cannot be stored. CShort(40000)
        ''' throws OverflowException.
        ''' </summary>
        Public Property RatingSourceTypeId As Short
            Set(ByVal value As Short)
                ' Any Short is accepted as it is, and nothing here checks it against a list of
                ' source types.
                SetFieldValue(m_RatingSourceTypeId, value, "RatingSourceTypeID")
            End Set
            Get
                Return m_RatingSourceTypeId
            End Get
        End Property

        ''' <summary>
        ''' The score is a Byte, so only 0 to 255 can be stored. Converting 256 with CByte throws
        ''' OverflowException.
        ''' </summary>
        Public Property AveragePolicyScore() As Byte
            Set(value As Byte)
                ' A Byte cannot be negative, so a score of -1 cannot be stored here at all, and 0
                ' is the lowest value.
                SetFieldValue(m_AveragePolicyScore, value, "AveragePolicyScore")
            End Set
            Get
                Return m_AveragePolicyScore
            End Get
        End Property

        ''' <summary>
        ''' The id is a Byte, so only ids from 0 to 255 fit.
        ''' </summary>
        Public Property CatastropheExposureTypeId() As Byte
            Set(value As Byte)
                ' Any Byte from 0 to 255 is passed on, and nothing here checks that the id exists.
                SetFieldValue(m_CatastropheExposureTypeId, value, "CatastropheExposureTypeId")
            End Set
            Get
                Return m_CatastropheExposureTypeId
            End Get
        End Property

        ''' <summary>
        ''' The id is a Byte, so only ids from 0 to 255 fit.
        ''' </summary>
        Public Property ReferralApprovedById As Byte
            Set(value As Byte)
                SetFieldValue(m_ReferralApprovedById, value, "ReferralApprovedById")
            End Set
            Get
                Return m_ReferralApprovedById
            End Get
        End Property

        ''' <summary>
        ''' The id is a Byte, so only ids from 0 to 255 fit.
        ''' </summary>
        Public Property ReferralReasonTypeId As Byte
            Set(value As Byte)
                SetFieldValue(m_ReferralReasonTypeId, value, "ReferralReasonTypeId")
            End Set
            Get
                Return m_ReferralReasonTypeId
            End Get
        End Property

        Public Property ReferralNeeded As Boolean
            Set(value As Boolean)
                ' ReferralNeeded is stored apart from ReferralReasonTypeId and
                ' ReferralApprovedById. Setting it to False does not clear either id.
                SetFieldValue(m_ReferralNeeded, value, "ReferralNeeded")
            End Set
            Get
                Return m_ReferralNeeded
            End Get
        End Property

        Public Property ConsentToOrderNCF As Boolean
            Set(value As Boolean)
                ' ConsentToOrderNCF is a plain flag. The setter does nothing beyond handing the
                ' value to SetFieldValue.
                SetFieldValue(m_ConsentToOrderNCF, value, "ConsentToOrderNCF")
            End Set
            Get
                Return m_ConsentToOrderNCF
            End Get
        End Property

        Public Property FigaTwelve As Boolean
            Set(value As Boolean)
                SetFieldValue(m_FigaTwelve, value, "FigaTwelve")
            End Set
            Get
                Return m_FigaTwelve
            End Get
        End Property

        Public Property DrivecamContractTypeId As Integer
            Set(value As Integer)
                ' DrivecamContractTypeId and DrivecamContractEffectiveDate are stored separately,
                ' so changing the type does not clear or move the date.
                SetFieldValue(m_DrivecamContractTypeId, value, "DrivecamContractTypeId")
            End Set
            Get
                Return m_DrivecamContractTypeId
            End Get
        End Property

        Public Property DrivecamContractEffectiveDate() As InsDateTime
            Set(value As InsDateTime)
                ' The date is passed to SetFieldValue as given, with no check against the contract
                ' type or any other date on the level.
                SetFieldValue(m_DrivecamContractEffectiveDate, value, "DrivecamContractEffectiveDate")
            End Set
            Get
                Return m_DrivecamContractEffectiveDate
            End Get
        End Property

        Public Property CurrentScheduledItemCategory As Integer
            Set(value As Integer)
                ' Any Integer category is accepted, and nothing here checks it against the
                ' ScheduledItems collection.
                SetFieldValue(m_CurrentScheduledItemCategory, value, "CurrentScheduledItemCategory")
            End Set
            Get
                Return m_CurrentScheduledItemCategory
            End Get
        End Property

        ''' <summary>
        ''' WindPremium, NonWindPremium, HurricanePremium and NonHurricanePremium are separate
        ''' Decimal fields. None of these setters derives one from another, so a caller that changes
        ''' one must update any related field itself.
        ''' </summary>
        Public Property WindPremium() As Decimal
            Set(Value As Decimal)
                ' For example, setting WindPremium to 120.50 leaves NonWindPremium,
                ' HurricanePremium and NonHurricanePremium exactly as they were, and no total is
                ' recomputed here.
                SetFieldValue(m_WindPremium, Value, "WindPremium")
            End Set
            Get
                Return m_WindPremium
            End Get
        End Property

        Public Property NonWindPremium() As Decimal
            Set(Value As Decimal)
                SetFieldValue(m_NonWindPremium, Value, "NonWindPremium")
            End Set
            Get
                Return m_NonWindPremium
            End Get
        End Property

        Public Property HurricanePremium() As Decimal
            Set(Value As Decimal)
                ' HurricanePremium has its own field. Changing it does not change WindPremium,
                ' even where the two amounts are expected to relate.
                SetFieldValue(m_HurricanePremium, Value, "HurricanePremium")
            End Set
            Get
                Return m_HurricanePremium
            End Get
        End Property

        Public Property NonHurricanePremium() As Decimal
            Set(Value As Decimal)
                SetFieldValue(m_NonHurricanePremium, Value, "NonHurricanePremium")
            End Set
            Get
                Return m_NonHurricanePremium
            End Get
        End Property

        ''' <summary>
        ''' The score is a Short, so it is limited to -32768 to 32767.
        ''' </summary>
        Public Property PredictiveScore As Short
            Set(value As Short)
                ' For example, a score of 40000 cannot be held, because CShort(40000) throws
                ' OverflowException before this setter is reached.
                SetFieldValue(m_PredictiveScore, value, "PredictiveScore")
            End Set
            Get
                Return m_PredictiveScore
            End Get
        End Property

        Public Property PredictiveScoreGroupTypeId As Integer
            Set(value As Integer)
                ' PredictiveScoreGroupTypeId is an Integer while PredictiveScore is a Short. The
                ' two are set separately and neither setter adjusts the other.
                SetFieldValue(m_PredictiveScoreGroupTypeId, value, "PredictiveScoreGroupTypeId")
            End Set
            Get
                Return m_PredictiveScoreGroupTypeId
            End Get
        End Property

        ''' <summary>
        ''' Overloads on a property with the same signature as a base-class member hides that member
        ''' by name and signature. If InsPolicyDetailTableObject declares one, code holding a
        ''' base-class reference reaches the base member, not this one.
        ''' </summary>
        <DataMember()> Public Overloads Property AdditionalInterestListLinks As InsCollection(Of PolicyLevelAdditionalInterestListLink)
            Set(ByVal Value As InsCollection(Of PolicyLevelAdditionalInterestListLink))
                ' DataMember sits on this property, so reading a message assigns the list through
                ' this setter and deserialization also passes through SetFieldValue. The call uses
                ' the three-argument form.
                SetFieldValue(Of InsCollection(Of PolicyLevelAdditionalInterestListLink))(m_AdditionalInterestListLinks, Value, "AdditionalInterestListLinks")
            End Set
            Get
                ' The getter never returns Nothing. Assigning Nothing and then reading stores and
                ' returns a new, empty collection. Serializing the contract reads this getter, so
                ' serialization also fills the field.
                If m_AdditionalInterestListLinks Is Nothing Then
                    ' No ClearIsChangedValue call follows here, unlike most of the collections
                    ' below. A list created by a read keeps whatever change state its constructor
                    ' gives it.
                    m_AdditionalInterestListLinks = New InsCollection(Of PolicyLevelAdditionalInterestListLink)()
                End If
                Return m_AdditionalInterestListLinks
            End Get
        End Property

        Public Property CompanionPolicyNumber As String
            Set(value As String)
                ' The string is passed on as given, with no trimming or empty check before
                ' SetFieldValue.
                SetFieldValue(m_CompanionPolicyNumber, value, "CompanionPolicyNumber")
            End Set

            Get
                Return m_CompanionPolicyNumber
            End Get
        End Property

        Public Property HasPhysicalAddress As Boolean
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HasPhysicalAddress, value, "HasPhysicalAddress")
            End Set
            Get
                Return m_HasPhysicalAddress
            End Get
        End Property

        Public Property IsFleetRateOverridden() As Boolean
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_IsFleetRateOverridden, Value, "IsFleetRateOverridden")
            End Set
            Get
                Return m_IsFleetRateOverridden
            End Get
        End Property

        Public Property PayrollAmount As Decimal
            Set(ByVal Value As Decimal)
                ' PayrollAmount is a Decimal, so a value such as 125000.75 is kept exactly, with
                ' none of the binary rounding a Double would add.
                SetFieldValue(Of Decimal)(m_PayrollAmount, Value, "PayrollAmount")
            End Set
            Get
                Return m_PayrollAmount
            End Get
        End Property

        ''' <summary>
        ''' Unlike the collections, this getter does not create a default, so PersonalAuto stays
        ''' Nothing until it is set. Callers must check for Nothing before using it.
        ''' </summary>
        Public Overloads Property PersonalAuto As PersonalAuto
            Set(ByVal Value As PersonalAuto)
                ' The fourth argument is False, as for the other nested objects. In this part only
                ' RateNoReports and CreditScore pass True.
                SetFieldValue(Of PersonalAuto)(m_PersonalAuto, Value, "PersonalAuto", False)
            End Set
            Get
                Return m_PersonalAuto
            End Get
        End Property

        Public Overloads Property NumberOfSelfPropelledAutos As Integer
            Set(ByVal Value As Integer)
                ' Nothing here checks the count for a negative value or derives it from any
                ' collection on the level.
                SetFieldValue(Of Integer)(m_NumberOfSelfPropelledAutos, Value, "NumberOfSelfPropelledAutos")
            End Set
            Get
                Return m_NumberOfSelfPropelledAutos
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. PersonalFarm can be Nothing.
        ''' </summary>
        Public Overloads Property PersonalFarm() As PersonalFarm
            Set(ByVal Value As PersonalFarm)
                ' This call leaves out the type argument, so VB infers it from m_PersonalFarm and
                ' the value. It is the same call as the explicit (Of ...) form used elsewhere.
                SetFieldValue(m_PersonalFarm, Value, "PersonalFarm", False)
            End Set
            Get
                Return m_PersonalFarm
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. ResidenceInfo can be Nothing.
        ''' </summary>
        Public Overloads Property ResidenceInfo() As ResidenceInfo
            Set(ByVal Value As ResidenceInfo)
                ' ResidenceInfo is replaced whole. Assigning a new object drops the old reference
                ' from this level.
                SetFieldValue(m_ResidenceInfo, Value, "ResidenceInfo", False)
            End Set
            Get
                Return m_ResidenceInfo
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. PriorCarrier can be Nothing.
        ''' </summary>
        Public Overloads Property PriorCarrier() As PriorCarrier
            Set(ByVal Value As PriorCarrier)
                ' PriorCarrier is a single object. For several prior carriers, the
                ' MultipleCarriers collection below is kept separately.
                SetFieldValue(m_PriorCarrier, Value, "PriorCarrier", False)
            End Set
            Get
                Return m_PriorCarrier
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. BlanketRating can be Nothing.
        ''' </summary>
        Public Overloads Property BlanketRating() As BlanketRating
            Set(ByVal Value As BlanketRating)
                SetFieldValue(m_BlanketRating, Value, "BlanketRating", False)
            End Set
            Get
                Return m_BlanketRating
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. The getter returns Nothing until a value is set.
        ''' </summary>
        Public Overloads Property WorkersCompensationForResidenceEmployees As WorkersCompensationForResidenceEmployees
            Set(value As WorkersCompensationForResidenceEmployees)
                ' As with the other single objects, the setter passes False as the last argument,
                ' and the getter below does not create a default.
                SetFieldValue(Of WorkersCompensationForResidenceEmployees)(m_WorkersCompensationForResidenceEmployees, value, "WorkersCompensationForResidenceEmployees", False)
            End Set

            Get
                Return m_WorkersCompensationForResidenceEmployees
            End Get
        End Property

        Public Overloads Property RateNoReports As Boolean
            Set(value As Boolean)
                ' This call passes True as the last SetFieldValue argument, like CreditScore,
                ' unlike the other flags, which omit it.
                SetFieldValue(m_RateNoReports, value, "RateNoReports", True)
            End Set
            Get
                ' The getter returns the stored flag as it is, and no other field is consulted.
                Return m_RateNoReports
            End Get
        End Property

        ''' <summary>
        ''' The first array is the link table's key columns (policy, image, level, credit score
        ''' number). The second array is the extra columns stored on each link row. Both must match
        ''' the PolicyLevelCreditScoreLink table.
        ''' </summary>
        <LinkTable("PolicyLevelCreditScoreLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "creditscore_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> Public Overloads Property CreditScore() As CreditScore
            Set(value As CreditScore)
                ' This call passes True as the last SetFieldValue argument, while the nested
                ' objects and collections pass False. Changing the flag changes how SetFieldValue
                ' treats this property.
                SetFieldValue(m_CreditScore, value, "CreditScore", True)
            End Set
            Get
                ' The getter never returns Nothing. After a set to Nothing, the next read stores
                ' and returns a new, empty CreditScore.
                If m_CreditScore Is Nothing Then
                    m_CreditScore = New CreditScore()
                    ' ResetIsChanged runs on the new instance before it is returned, so creating
                    ' it during a read is not counted as an edit.
                    m_CreditScore.ResetIsChanged()
                End If
                Return m_CreditScore
            End Get
        End Property

        ''' <summary>
        ''' DataMember here has no Name or EmitDefaultValue, so the member goes out as
        ''' ApprovalRules. The getter never returns Nothing and serializing reads through it, so the
        ''' list is always written; a level with no rules sends an empty ApprovalRules element.
        ''' </summary>
        <DataMember()> Public Overloads Property ApprovalRules() As InsCollection(Of ApprovalRule)
            Set(value As InsCollection(Of ApprovalRule))
                SetFieldValue(Of InsCollection(Of ApprovalRule))(m_ApprovalRules, value, "ApprovalRules", False)
            End Set
            Get
                ' ResetIsChanged runs on the list right after it is created, so a plain read that
                ' builds the empty list is not counted as an edit of ApprovalRules.
                If m_ApprovalRules Is Nothing Then
                    m_ApprovalRules = New InsCollection(Of ApprovalRule)()
                    ' The collections use ClearIsChangedValue for this step, where the single
                    ' objects in this part use ResetIsChanged.
                    m_ApprovalRules.ClearIsChangedValue()
                End If
                Return m_ApprovalRules
            End Get
        End Property

        ''' <summary>
        ''' AdditionalInterests and AdditionalInterestListLinks are separate lists, and adding an
        ''' interest does not add a link, nor the other way round.
        ''' </summary>
        <DataMember()> Public Overloads Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
            Set(value As InsCollection(Of AdditionalInterest))
                SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
            Get
                If m_AdditionalInterests Is Nothing Then
                    m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
                    m_AdditionalInterests.ClearIsChangedValue()
                End If
                Return m_AdditionalInterests
            End Get
        End Property

        ''' <summary>
        ''' InsuranceScores is a list, separate from the single CreditScore object, and neither
        ''' property reads the other.
        ''' </summary>
        <DataMember()> Public Overloads Property InsuranceScores() As InsCollection(Of InsuranceScore)
            Set(value As InsCollection(Of InsuranceScore))
                SetFieldValue(Of InsCollection(Of InsuranceScore))(m_InsuranceScores, value, "InsuranceScores", False)
            End Set
            Get
                If m_InsuranceScores Is Nothing Then
                    m_InsuranceScores = New InsCollection(Of InsuranceScore)()
                    m_InsuranceScores.ClearIsChangedValue()
                End If
                Return m_InsuranceScores
            End Get
        End Property

        ''' <summary>
        ''' Coverages and FarmIncidentalLimitCoverages both hold Coverage objects. The
        ''' CoverageExposure attribute marks this list as the policy exposure, so keep the two
        ''' attributes distinct when either list is copied.
        ''' </summary>
        <DataMember(), CoverageExposure(Common.Enums.CoverageExposureID.policy)> Public Overloads Property Coverages() As InsCollection(Of Coverage) Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
            Set(value As InsCollection(Of Coverage))
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
            Get
                ' Code reaching Coverages through ICoverageDefaultPlanRiskWithCoverages runs this
                ' same getter, so interface callers also never see Nothing and share the stored
                ' list.
                If m_Coverages Is Nothing Then
                    m_Coverages = New InsCollection(Of Coverage)()
                    m_Coverages.ClearIsChangedValue()
                End If
                Return m_Coverages
            End Get
        End Property

        ''' <summary>
        ''' The key includes policylevel_num, so each scheduled coverage link belongs to one level
        ''' of one policy image.
        ''' </summary>
        <DataMember(), LinkTable("PolicyLevelScheduledCoverageLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "scheduledcoverage_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Overloads Property ScheduledCoverages() As InsCollection(Of ScheduledCoverage)
            Set(value As InsCollection(Of ScheduledCoverage))
                ' The extra columns of this link put last_modified_date before packagepart_num,
                ' the reverse of the Modifiers and Exclusions links, so keep each array's own
                ' order when editing.
                SetFieldValue(Of InsCollection(Of ScheduledCoverage))(m_ScheduledCoverages, value, "ScheduledCoverages", False)
            End Set
            Get
                If m_ScheduledCoverages Is Nothing Then
                    m_ScheduledCoverages = New InsCollection(Of ScheduledCoverage)()
                    m_ScheduledCoverages.ClearIsChangedValue()
                End If
                Return m_ScheduledCoverages
            End Get
        End Property

        <DataMember()> Public Overloads Property CoverageRatingVersions() As InsCollection(Of CoverageRatingVersion)
            Set(value As InsCollection(Of CoverageRatingVersion))
                ' CoverageRatingVersions is kept apart from Coverages, and nothing here matches
                ' versions to coverages.
                SetFieldValue(Of InsCollection(Of CoverageRatingVersion))(m_CoverageRatingVersions, value, "CoverageRatingVersions", False)
            End Set
            Get
                If m_CoverageRatingVersions Is Nothing Then
                    m_CoverageRatingVersions = New InsCollection(Of CoverageRatingVersion)()
                    m_CoverageRatingVersions.ClearIsChangedValue()
                End If
                Return m_CoverageRatingVersions
            End Get
        End Property

        <DataMember()> Public Overloads Property HouseholdMembers() As InsCollection(Of HouseholdMember)
            Set(value As InsCollection(Of HouseholdMember))
                ' HouseholdMembers and OtherMembersHousehold are separate lists with separate
                ' fields, and an item in one does not appear in the other.
                SetFieldValue(Of InsCollection(Of HouseholdMember))(m_HouseholdMembers, value, "HouseholdMembers", False)
            End Set
            Get
                If m_HouseholdMembers Is Nothing Then
                    m_HouseholdMembers = New InsCollection(Of HouseholdMember)()
                    m_HouseholdMembers.ClearIsChangedValue()
                End If
                Return m_HouseholdMembers
            End Get
        End Property

        <DataMember()> Public Overloads Property RatingComments() As InsCollection(Of RatingComments)
            Set(value As InsCollection(Of RatingComments))
                ' RatingComments is replaced whole through this setter, and its items are not
                ' checked here.
                SetFieldValue(Of InsCollection(Of RatingComments))(m_RatingComments, value, "RatingComments", False)
            End Set
            Get
                If m_RatingComments Is Nothing Then
                    m_RatingComments = New InsCollection(Of RatingComments)()
                    m_RatingComments.ClearIsChangedValue()
                End If
                Return m_RatingComments
            End Get
        End Property

        ''' <summary>
        ''' The key includes policylevel_num, so classification code links are kept per level.
        ''' </summary>
        <DataMember(), LinkTable("PolicyLevelClassificationCodeLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "classificationcode_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Overloads Property ClassificationCodes() As InsCollection(Of ClassificationCode)
            Set(value As InsCollection(Of ClassificationCode))
                ' ClassificationCodes and GLClassifications are separate link collections, both
                ' keyed per level, and nothing here keeps them in step.
                SetFieldValue(Of InsCollection(Of ClassificationCode))(m_ClassificationCodes, value, "ClassificationCodes", False)
            End Set
            Get
                If m_ClassificationCodes Is Nothing Then
                    m_ClassificationCodes = New InsCollection(Of ClassificationCode)()
                    m_ClassificationCodes.ClearIsChangedValue()
                End If
                Return m_ClassificationCodes
            End Get
        End Property

        ''' <summary>
        ''' The key includes policylevel_num, so GL classification links are kept per level.
        ''' </summary>
        <DataMember(), LinkTable("PolicyLevelGLClassificationLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "glclassification_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Overloads Property GLClassifications() As InsCollection(Of GLClassification)
            Set(value As InsCollection(Of GLClassification))
                SetFieldValue(Of InsCollection(Of GLClassification))(m_GLClassifications, value, "GLClassifications", False)
            End Set
            Get
                If m_GLClassifications Is Nothing Then
                    m_GLClassifications = New InsCollection(Of GLClassification)()
                    m_GLClassifications.ClearIsChangedValue()
                End If
                Return m_GLClassifications
            End Get
        End Property

        <DataMember()> Public Overloads Property OtherMembersHousehold() As InsCollection(Of OtherMembersHousehold)
            Set(value As InsCollection(Of OtherMembersHousehold))
                SetFieldValue(Of InsCollection(Of OtherMembersHousehold))(m_OtherMembersHousehold, value, "OtherMembersHousehold", False)
            End Set
            Get
                ' Like PolicyAgencyFlags below, this list skips ClearIsChangedValue after
                ' creation, so its first-read change state is whatever the constructor sets.
                If m_OtherMembersHousehold Is Nothing Then
                    m_OtherMembersHousehold = New InsCollection(Of OtherMembersHousehold)()
                End If
                Return m_OtherMembersHousehold
            End Get
        End Property

        <DataMember()> Public Overloads Property PolicyAgencyFlags() As InsCollection(Of PolicyAgencyFlag)
            Set(value As InsCollection(Of PolicyAgencyFlag))
                SetFieldValue(Of InsCollection(Of PolicyAgencyFlag))(m_PolicyAgencyFlags, value, "PolicyAgencyFlags", False)
            End Set
            Get
                If m_PolicyAgencyFlags Is Nothing Then
                    ' No change-state reset follows this creation either.
                    m_PolicyAgencyFlags = New InsCollection(Of PolicyAgencyFlag)()
                End If
                Return m_PolicyAgencyFlags
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. PrintingControl can be Nothing.
        ''' </summary>
        Public Overloads Property PrintingControl() As PrintingControl
            Set(value As PrintingControl)
                SetFieldValue(Of PrintingControl)(m_PrintingControl, value, "PrintingControl", False)
            End Set
            Get
                ' The getter returns Nothing until a PrintingControl is assigned.
                Return m_PrintingControl
            End Get
        End Property

        <DataMember()> Public Overloads Property NoticesAndQuestionnaires() As InsCollection(Of NoticeAndQuestionnaire)
            Set(value As InsCollection(Of NoticeAndQuestionnaire))
                ' NoticesAndQuestionnaires is created and cleared on first read like its
                ' neighbours, so the getter never returns Nothing.
                SetFieldValue(Of InsCollection(Of NoticeAndQuestionnaire))(m_NoticesAndQuestionnaires, value, "NoticesAndQuestionnaires", False)
            End Set
            Get
                If m_NoticesAndQuestionnaires Is Nothing Then
                    m_NoticesAndQuestionnaires = New InsCollection(Of NoticeAndQuestionnaire)()
                    m_NoticesAndQuestionnaires.ClearIsChangedValue()
                End If
                Return m_NoticesAndQuestionnaires
            End Get
        End Property

        <DataMember()> Public Overloads Property ScheduledPersonsADDCovs() As InsCollection(Of ScheduledPersonsADDCov)
            Set(value As InsCollection(Of ScheduledPersonsADDCov))
                ' The whole list is replaced through SetFieldValue with False as the last
                ' argument.
                SetFieldValue(Of InsCollection(Of ScheduledPersonsADDCov))(m_ScheduledPersonsADDCovs, value, "ScheduledPersonsADDCovs", False)
            End Set
            Get
                If m_ScheduledPersonsADDCovs Is Nothing Then
                    m_ScheduledPersonsADDCovs = New InsCollection(Of ScheduledPersonsADDCov)()
                    m_ScheduledPersonsADDCovs.ClearIsChangedValue()
                End If
                Return m_ScheduledPersonsADDCovs
            End Get
        End Property

        ''' <summary>
        ''' The link key is policy_id, policyimage_num and modifier_num, with no policylevel_num.
        ''' Modifier links are therefore keyed by policy image, not by this level. The second array
        ''' names the extra columns written on each link row.
        ''' </summary>
        <DataMember(), LinkTable("PolicyImageModifierLink", New String() {"policy_id", "policyimage_num", "modifier_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> Public Overloads Property Modifiers() As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
            Set(value As InsCollection(Of Modifier))
                SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, value, "Modifiers", False)
            End Set
            Get
                ' Callers using the IPDetObjWithModifiers interface run this getter too, so they
                ' get the same instance stored in m_Modifiers.
                If m_Modifiers Is Nothing Then
                    m_Modifiers = New InsCollection(Of Modifier)()
                    m_Modifiers.ClearIsChangedValue()
                End If
                Return m_Modifiers
            End Get
        End Property

        <DataMember()> Public Overloads Property PolicyForms() As InsCollection(Of PolicyForm)
            Set(value As InsCollection(Of PolicyForm))
                ' Replacing PolicyForms swaps the whole list. Items added to a list read earlier
                ' stay with the old instance.
                SetFieldValue(Of InsCollection(Of PolicyForm))(m_PolicyForms, value, "PolicyForms", False)
            End Set
            Get
                If m_PolicyForms Is Nothing Then
                    m_PolicyForms = New InsCollection(Of PolicyForm)()
                    m_PolicyForms.ClearIsChangedValue()
                End If
                Return m_PolicyForms
            End Get
        End Property

        <DataMember()> Public Overloads Property ScheduledItems() As InsCollection(Of ScheduledItem)
            Set(value As InsCollection(Of ScheduledItem))
                ' ScheduledItems is separate from ScheduledCoverages and
                ' ScheduledPersonalProperty, and nothing here links their items.
                SetFieldValue(Of InsCollection(Of ScheduledItem))(m_ScheduledItems, value, "ScheduledItems", False)
            End Set
            Get
                If m_ScheduledItems Is Nothing Then
                    m_ScheduledItems = New InsCollection(Of ScheduledItem)()
                    m_ScheduledItems.ClearIsChangedValue()
                End If
                Return m_ScheduledItems
            End Get
        End Property

        ''' <summary>
        ''' The key includes policylevel_num, so each loss history link belongs to this level.
        ''' </summary>
        <DataMember(), LinkTable("PolicyLevelLossHistoryLink", New String() {"policy_id", "policyimage_num", "losshistory_num", "policylevel_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Overloads Property LossHistories() As InsCollection(Of LossHistory)
            Set(value As InsCollection(Of LossHistory))
                ' The key lists losshistory_num before policylevel_num, as Exclusions does, while
                ' ClassificationCodes and GLClassifications put policylevel_num third. Keep each
                ' array's order when editing.
                SetFieldValue(Of InsCollection(Of LossHistory))(m_LossHistories, value, "LossHistories", False)
            End Set
            Get
                If m_LossHistories Is Nothing Then
                    m_LossHistories = New InsCollection(Of LossHistory)()
                    m_LossHistories.ClearIsChangedValue()
                End If
                Return m_LossHistories
            End Get
        End Property

        ''' <summary>
        ''' The key includes policylevel_num, so each exclusion link belongs to this level.
        ''' </summary>
        <DataMember(), LinkTable("PolicyLevelExclusionLink", New String() {"policy_id", "policyimage_num", "exclusion_num", "policylevel_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> Public Overloads Property Exclusions() As InsCollection(Of Exclusion)
            Set(value As InsCollection(Of Exclusion))
                SetFieldValue(Of InsCollection(Of Exclusion))(m_Exclusions, value, "Exclusions", False)
            End Set
            Get
                If m_Exclusions Is Nothing Then
                    m_Exclusions = New InsCollection(Of Exclusion)()
                    m_Exclusions.ClearIsChangedValue()
                End If
                Return m_Exclusions
            End Get
        End Property

        <DataMember()> Public Overloads Property Motors() As InsCollection(Of Motor)
            Set(value As InsCollection(Of Motor))
                ' Motors is created and cleared on first read like the other lists here.
                SetFieldValue(Of InsCollection(Of Motor))(m_Motors, value, "Motors", False)
            End Set
            Get
                If m_Motors Is Nothing Then
                    m_Motors = New InsCollection(Of Motor)()
                    m_Motors.ClearIsChangedValue()
                End If
                Return m_Motors
            End Get
        End Property

        <DataMember()> Public Overloads Property GoodStudentQuestionnaires() As InsCollection(Of GoodStudentQuestionnaire)
            Set(value As InsCollection(Of GoodStudentQuestionnaire))
                ' GoodStudentQuestionnaires has no LinkTable attribute, unlike the classification
                ' and loss history lists.
                SetFieldValue(Of InsCollection(Of GoodStudentQuestionnaire))(m_GoodStudentQuestionnaires, value, "GoodStudentQuestionnaires", False)
            End Set
            Get
                If m_GoodStudentQuestionnaires Is Nothing Then
                    m_GoodStudentQuestionnaires = New InsCollection(Of GoodStudentQuestionnaire)()
                    m_GoodStudentQuestionnaires.ClearIsChangedValue()
                End If
                Return m_GoodStudentQuestionnaires
            End Get
        End Property

        <DataMember()> Public Overloads Property ApplicationExcessRates() As InsCollection(Of ApplicationExcessRate)
            Set(ByVal Value As InsCollection(Of ApplicationExcessRate))
                ' This setter uses the three-argument form, like HypotheticalCoverages and
                ' AdditionalInterestListLinks, where most collection setters here pass False.
                SetFieldValue(Of InsCollection(Of ApplicationExcessRate))(m_ApplicationExcessRates, Value, "ApplicationExcessRates")
            End Set
            Get
                If m_ApplicationExcessRates Is Nothing Then
                    ' No ClearIsChangedValue follows this creation.
                    m_ApplicationExcessRates = New InsCollection(Of ApplicationExcessRate)()
                End If
                Return m_ApplicationExcessRates
            End Get
        End Property

        Public Overloads Property ImportantNotice() As ImportantNoticePrimary
            Set(value As ImportantNoticePrimary)
                ' This setter assigns the field directly and does not call SetFieldValue. Whatever
                ' SetFieldValue does when a value changes therefore never happens for
                ' ImportantNotice.
                m_ImportantNotice = value
            End Set
            Get
                ' The getter returns Nothing until a value is assigned, and no default is created.
                Return m_ImportantNotice
            End Get
        End Property

        Public Overloads Property PersonalInjuryProtection() As PersonalInjuryProtection
            Set(value As PersonalInjuryProtection)
                ' This setter assigns the field directly and does not call SetFieldValue, so a
                ' change to PersonalInjuryProtection gets none of SetFieldValue's handling.
                m_PersonalInjuryProtection = value
            End Set
            Get
                ' The getter returns Nothing until a value is assigned, and no default is created.
                Return m_PersonalInjuryProtection
            End Get
        End Property

        <DataMember()> Public Overloads Property AdverseUnderwritings() As InsCollection(Of AdverseUnderwriting)
            Set(value As InsCollection(Of AdverseUnderwriting))
                ' AdverseUnderwritings is created and cleared on first read, so the getter never
                ' returns Nothing.
                SetFieldValue(Of InsCollection(Of AdverseUnderwriting))(m_AdverseUnderwritings, value, "AdverseUnderwritings", False)
            End Set
            Get
                If m_AdverseUnderwritings Is Nothing Then
                    m_AdverseUnderwritings = New InsCollection(Of AdverseUnderwriting)()
                    m_AdverseUnderwritings.ClearIsChangedValue()
                End If
                Return m_AdverseUnderwritings
            End Get
        End Property

        <DataMember()> Public Overloads Property HypotheticalCoverages() As InsCollection(Of HypotheticalCoverage)
            Set(ByVal Value As InsCollection(Of HypotheticalCoverage))
                SetFieldValue(Of InsCollection(Of HypotheticalCoverage))(m_HypotheticalCoverages, Value, "HypotheticalCoverages")
            End Set
            Get
                If m_HypotheticalCoverages Is Nothing Then
                    ' Like ApplicationExcessRates, this list is created without a change-state
                    ' reset.
                    m_HypotheticalCoverages = New InsCollection(Of HypotheticalCoverage)()
                End If
                Return m_HypotheticalCoverages
            End Get
        End Property

        ''' <summary>
        ''' As with Modifiers, the key here has no policylevel_num, so underwriting links are keyed
        ''' by policy image only.
        ''' </summary>
        <DataMember(), LinkTable("PolicyImagePolicyUnderwritingLink", New String() {"policy_id", "policyimage_num", "policyunderwriting_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Overloads Property PolicyUnderwritings() As InsCollection(Of PolicyUnderwriting)
            Set(value As InsCollection(Of PolicyUnderwriting))
                ' PolicyUnderwritings and UnderwritingExceptions are separate lists, and nothing
                ' here keeps them in step.
                SetFieldValue(Of InsCollection(Of PolicyUnderwriting))(m_PolicyUnderwritings, value, "PolicyUnderwritings", False)
            End Set
            Get
                If m_PolicyUnderwritings Is Nothing Then
                    m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)()
                    m_PolicyUnderwritings.ClearIsChangedValue()
                End If
                Return m_PolicyUnderwritings
            End Get
        End Property

        <DataMember()> Public Overloads Property IRPM() As InsCollection(Of IRPM)
            Set(value As InsCollection(Of IRPM))
                ' VB infers the type argument here from m_IRPM and value, which gives the same
                ' call as the explicit (Of InsCollection(Of IRPM)) form.
                SetFieldValue(m_IRPM, value, "IRPM", False)
            End Set
            Get
                If m_IRPM Is Nothing Then
                    m_IRPM = New InsCollection(Of IRPM)
                    m_IRPM.ClearIsChangedValue()
                End If
                Return m_IRPM
            End Get
        End Property

        <DataMember()> Public Overloads Property MultipleCarriers() As InsCollection(Of MultipleCarrier)
            Set(value As InsCollection(Of MultipleCarrier))
                SetFieldValue(m_MultipleCarriers, value, "MultipleCarriers", False)
            End Set
            Get
                If m_MultipleCarriers Is Nothing Then
                    m_MultipleCarriers = New InsCollection(Of MultipleCarrier)
                    m_MultipleCarriers.ClearIsChangedValue()
                End If
                Return m_MultipleCarriers
            End Get
        End Property

        <DataMember()> Public Overloads Property PolicyDocuments() As InsCollection(Of PolicyDocument)
            Set(value As InsCollection(Of PolicyDocument))
                SetFieldValue(m_PolicyDocuments, value, "PolicyDocuments", False)
            End Set
            Get
                If m_PolicyDocuments Is Nothing Then
                    m_PolicyDocuments = New InsCollection(Of PolicyDocument)
                    m_PolicyDocuments.ClearIsChangedValue()
                End If
                Return m_PolicyDocuments
            End Get
        End Property

        <DataMember()> Public Overloads Property UnderwritingExceptions() As InsCollection(Of UnderwritingException)
            Set(value As InsCollection(Of UnderwritingException))
                ' The name string is UnderwritingExceptions, the property name, while the backing
                ' field is m_UnderwritingException. Here, as elsewhere, the string follows the
                ' property.
                SetFieldValue(m_UnderwritingException, value, "UnderwritingExceptions", False)
            End Set
            Get
                If m_UnderwritingException Is Nothing Then
                    m_UnderwritingException = New InsCollection(Of UnderwritingException)
                    m_UnderwritingException.ClearIsChangedValue()
                End If
                Return m_UnderwritingException
            End Get
        End Property

        <DataMember()> Public Overloads Property OptionalCoverages() As InsCollection(Of OptionalCoverage)
            Set(value As InsCollection(Of OptionalCoverage))
                ' OptionalCoverages is a list of its own, separate from Coverages and
                ' HypotheticalCoverages.
                SetFieldValue(m_OptionalCoverages, value, "OptionalCoverages", False)
            End Set
            Get
                If m_OptionalCoverages Is Nothing Then
                    m_OptionalCoverages = New InsCollection(Of OptionalCoverage)
                    m_OptionalCoverages.ClearIsChangedValue()
                End If
                Return m_OptionalCoverages
            End Get
        End Property

        <DataMember()> Public Overloads Property APlusResults() As InsCollection(Of APlusResults)
            Set(value As InsCollection(Of APlusResults))
                ' The whole list is replaced through SetFieldValue, and the type argument is
                ' inferred from the field.
                SetFieldValue(m_APlusResults, value, "APlusResults", False)
            End Set
            Get
                If m_APlusResults Is Nothing Then
                    m_APlusResults = New InsCollection(Of APlusResults)
                    m_APlusResults.ClearIsChangedValue()
                End If
                Return m_APlusResults
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. FairCredit can be Nothing.
        ''' </summary>
        Public Overloads Property FairCredit() As FairCredit
            Set(value As FairCredit)
                ' FairCredit is a single object, set independently of CreditScore and
                ' InsuranceScores.
                SetFieldValue(m_FairCredit, value, "FairCredit", False)
            End Set
            Get
                Return m_FairCredit
            End Get
        End Property

        ''' <summary>
        ''' There is no lazy default here. UnderwriterReview can be Nothing.
        ''' </summary>
        Public Overloads Property UnderwriterReview() As UnderwriterReview
            Set(value As UnderwriterReview)
                ' UnderwriterReview is replaced whole, and the getter returns Nothing until it is
                ' set.
                SetFieldValue(m_UnderwriterReview, value, "UnderwriterReview", False)
            End Set
            Get
                Return m_UnderwriterReview
            End Get
        End Property

        ''' <summary>
        ''' This link is also keyed without policylevel_num. The collection holds the same Coverage
        ''' type as Coverages, and the CoverageExposure value farmIncidentalLimits is what sets the
        ''' two lists apart.
        ''' </summary>
        <DataMember(), LinkTable("FarmIncidentalLimitCoverageLink", New String() {"policy_id", "policyimage_num", "coverage_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"}), CoverageExposure(Common.Enums.CoverageExposureID.farmIncidentalLimits)> Public Overloads Property FarmIncidentalLimitCoverages() As InsCollection(Of Coverage)
            Set(value As InsCollection(Of Coverage))
                ' FarmIncidentalLimitCoverages shares the Coverage type with Coverages but uses
                ' its own field. A coverage added to one list is not in the other.
                SetFieldValue(Of InsCollection(Of Coverage))(m_FarmIncidentalLimitCoverages, value, "FarmIncidentalLimitCoverages", False)
            End Set
            Get
                If m_FarmIncidentalLimitCoverages Is Nothing Then
                    ' Unlike Coverages, this list gets no ClearIsChangedValue after creation.
                    m_FarmIncidentalLimitCoverages = New InsCollection(Of Coverage)()
                End If
                Return m_FarmIncidentalLimitCoverages
            End Get
        End Property

        <DataMember(), CoverageExposure(Common.Enums.CoverageExposureID.scheduledFarmPersonalProperty)> Public Overloads Property ScheduledPersonalProperty() As InsCollection(Of ScheduledPersonalPropertyCoverage)
            Set(value As InsCollection(Of ScheduledPersonalPropertyCoverage))
                ' ScheduledPersonalProperty has a CoverageExposure attribute but no LinkTable
                ' attribute, unlike FarmIncidentalLimitCoverages.
                SetFieldValue(Of InsCollection(Of ScheduledPersonalPropertyCoverage))(m_ScheduledPersonalProperty, value, "ScheduledPersonalProperty", False)
            End Set
            Get
                If m_ScheduledPersonalProperty Is Nothing Then
                    m_ScheduledPersonalProperty = New InsCollection(Of ScheduledPersonalPropertyCoverage)()
                    m_ScheduledPersonalProperty.ClearIsChangedValue()
                End If
                Return m_ScheduledPersonalProperty
            End Get
        End Property

        ''' <summary>
        ''' Like CreditScore, this single object is created on first read with its change state
        ''' reset, so the getter never returns Nothing.
        ''' </summary>
        <DataMember(), CoverageExposure(Common.Enums.CoverageExposureID.unScheduledFarmPersonalProperty)> Public Overloads Property UnscheduledPersonalProperty() As UnscheduledPersonalPropertyCoverage
            Set(value As UnscheduledPersonalPropertyCoverage)
                ' DataMember is on this property and the getter never returns Nothing, so
                ' serializing always writes an UnscheduledPersonalPropertyCoverage, even one only
                ' created by a read.
                SetFieldValue(Of UnscheduledPersonalPropertyCoverage)(m_UnscheduledPersonalProperty, value, "UnscheduledPersonalProperty", False)
            End Set
            Get
                If m_UnscheduledPersonalProperty Is Nothing Then
                    m_UnscheduledPersonalProperty = New UnscheduledPersonalPropertyCoverage()
                    m_UnscheduledPersonalProperty.ResetIsChanged()
                End If
                Return m_UnscheduledPersonalProperty
            End Get
        End Property

#End Region

    End Class
End Namespace
