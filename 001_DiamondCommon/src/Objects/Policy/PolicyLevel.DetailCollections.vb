Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy
Partial Public Class PolicyLevel
    Inherits InsPolicyDetailTableObject

    ''' <summary>
    ''' Assigning Nothing through the setter lasts only until the next read, which creates and
    ''' resets a fresh empty object. Through this property, a caller cannot tell "never filled in"
    ''' from "empty" by checking for Nothing.
    ''' </summary>
    Public Property PersonalInlandMarine() As PersonalInlandMarine
        Get
            ' Reading this property never returns Nothing. The first read creates an empty
            ' PersonalInlandMarine and stores it straight into the field, bypassing the setter.
            ' Because of EmitDefaultValue:=False, the object is serialized from then on, even if
            ' nothing in it was filled in.
            If m_PersonalInlandMarine Is Nothing Then
                m_PersonalInlandMarine = New PersonalInlandMarine
                ' ResetIsChanged runs right after creation so that a placeholder made only by a
                ' read does not count as a change when saving. Without it, every read would look
                ' like an edit.
                m_PersonalInlandMarine.ResetIsChanged()
            End If
            ' The object stored in the field is returned itself. Changing its members changes this
            ' level's PersonalInlandMarine directly.
            Return m_PersonalInlandMarine
        End Get
        Set(ByVal pPersonalInlandMarine As PersonalInlandMarine)
            ' The field name goes to SetFieldValue as a literal string. If the property is
            ' renamed, this string is not updated with it.
            Me.SetFieldValue(Of PersonalInlandMarine)(m_PersonalInlandMarine, pPersonalInlandMarine, "PersonalInlandMarine", False)
        End Set
    End Property

    ''' <summary>
    ''' Once a read has created it, an empty collection is no longer Nothing and is written to the
    ''' message as an empty element. EmitDefaultValue:=False on m_CoveragesIM drops the member only
    ''' while the field is still Nothing.
    ''' </summary>
    Public Property CoveragesIM() As InsCollection(Of InlandMarineCoverage)
        Get
            ' Every collection property creates an empty InsCollection on first read and writes it
            ' straight into the field. Unlike the single objects above, no ResetIsChanged call
            ' follows, so any change tracking on a new collection is left as the constructor sets
            ' it.
            If m_CoveragesIM Is Nothing Then
                ' This branch runs on the first read after the field is Nothing. That includes
                ' reading a message with no CoveragesIM element, because the serializer then
                ' leaves the field unset.
                m_CoveragesIM = New InsCollection(Of InlandMarineCoverage)
            End If
            Return m_CoveragesIM
        End Get
        Set(ByVal pCoveragesIM As InsCollection(Of InlandMarineCoverage))
            ' The fourth argument is False here, as in every setter in this part. The name string
            ' is the same as the DataMember name on m_CoveragesIM.
            Me.SetFieldValue(Of InsCollection(Of InlandMarineCoverage))(m_CoveragesIM, pCoveragesIM, "CoveragesIM", False)
        End Set
    End Property

    Public Property TaxAddress() As Address
        Get
            ' TaxAddress is not created lazily and stays Nothing until assigned. Callers must
            ' check for Nothing before using its members.
            Return m_TaxAddress
        End Get
        Set(ByVal pTaxAddress As Address)
            ' Assigning Nothing keeps TaxAddress Nothing, because this getter never replaces it.
            Me.SetFieldValue(Of Address)(m_TaxAddress, pTaxAddress, "TaxAddress", False)
        End Set
    End Property

    ''' <summary>
    ''' ValidateAddresses holds Address items in a collection apart from TaxAddress, and setting one
    ''' does not touch the other.
    ''' </summary>
    Public Property ValidateAddresses() As InsCollection(Of Address)
        Get
            If m_ValidateAddresses Is Nothing Then
                ' The new collection is stored before it is returned, so later reads get the same
                ' instance and items added to it stay on this level.
                m_ValidateAddresses = New InsCollection(Of Address)
            End If
            Return m_ValidateAddresses
        End Get
        Set(ByVal pValidateAddresses As InsCollection(Of Address))
            Me.SetFieldValue(Of InsCollection(Of Address))(m_ValidateAddresses, pValidateAddresses, "ValidateAddresses", False)
        End Set
    End Property

    Public Property PolicyDetailFees() As InsCollection(Of PolicyDetailFee)
        Get
            If m_PolicyDetailFees Is Nothing Then
                ' Like every collection created on read in this part, PolicyDetailFees gets no
                ' change-state reset after creation.
                m_PolicyDetailFees = New InsCollection(Of PolicyDetailFee)
            End If
            Return m_PolicyDetailFees
        End Get
        Set(ByVal pPolicyDetailFees As InsCollection(Of PolicyDetailFee))
            ' Assigning a new collection replaces the stored instance. References that callers
            ' took from an earlier read still point at the old one.
            Me.SetFieldValue(Of InsCollection(Of PolicyDetailFee))(m_PolicyDetailFees, pPolicyDetailFees, "PolicyDetailFees", False)
        End Set
    End Property

    Public Property AgentName() As Name
        Get
            ' AgentName stays Nothing until assigned, so callers must check before using its
            ' members.
            Return m_AgentName
        End Get
        Set(ByVal pAgentName As Name)
            ' AgentName is a single Name object. Assigning one here has no effect on AgentName
            ' values held by any other level.
            Me.SetFieldValue(Of Name)(m_AgentName, pAgentName, "AgentName", False)
        End Set
    End Property

    Public Property ThirdPartyData() As ThirdParty.ThirdPartyData
        Get
            ' ThirdPartyData uses the same lazy pattern as PersonalInlandMarine. The first read
            ' creates it and resets its change state, and from then on it is always serialized.
            If m_ThirdPartyData Is Nothing Then
                ' Only a read creates this object, and the creation does not go through
                ' SetFieldValue, so the setter's handling is skipped for it.
                m_ThirdPartyData = New ThirdParty.ThirdPartyData
                m_ThirdPartyData.ResetIsChanged()
            End If
            Return m_ThirdPartyData
        End Get
        Set(ByVal pThirdPartyData As ThirdParty.ThirdPartyData)
            Me.SetFieldValue(Of ThirdParty.ThirdPartyData)(m_ThirdPartyData, pThirdPartyData, "ThirdPartyData", False)
        End Set
    End Property

    Public Property StudentAwayData() As StudentAwayAtSchool
        Get
            ' StudentAwayData holds a single StudentAwayAtSchool in its own field, separate from
            ' the StudentsAwayAtSchool collection. Nothing here keeps the two in agreement.
            If m_StudentAwayData Is Nothing Then
                ' A read creates one StudentAwayAtSchool here. Nothing is added to
                ' StudentsAwayAtSchool, whose collection is created separately by its own getter.
                m_StudentAwayData = New StudentAwayAtSchool
                m_StudentAwayData.ResetIsChanged()
            End If

            Return m_StudentAwayData
        End Get

        Set(ByVal pStudentAwayData As StudentAwayAtSchool)
            ' Assigning Nothing here lasts only until the next read, which builds a new empty
            ' StudentAwayAtSchool and resets its change state.
            Me.SetFieldValue(Of StudentAwayAtSchool)(m_StudentAwayData, pStudentAwayData, "StudentAwayData", False)
        End Set
    End Property

    Public Property PersonalUmbrella() As PersonalUmbrella
        Get
            ' PersonalUmbrella stays Nothing until assigned. A read does not create one.
            Return m_PersonalUmbrella
        End Get
        Set(ByVal pPersonalUmbrella As PersonalUmbrella)
            ' PersonalUmbrella is only ever set through this setter, and no read-time default
            ' falls back in its place.
            Me.SetFieldValue(Of PersonalUmbrella)(m_PersonalUmbrella, pPersonalUmbrella, "PersonalUmbrella", False)
        End Set
    End Property

    ''' <summary>
    ''' Like the other collections, reading UnderlyingPolicyNumbers creates an empty collection, so
    ''' the getter never returns Nothing.
    ''' </summary>
    Public Property UnderlyingPolicyNumbers() As InsCollection(Of UnderlyingPolicyNumber)
        Get
            If m_UnderlyingPolicyNumbers Is Nothing Then
                m_UnderlyingPolicyNumbers = New InsCollection(Of UnderlyingPolicyNumber)
            End If
            Return m_UnderlyingPolicyNumbers
        End Get
        Set(ByVal pUnderlyingPolicyNumbers As InsCollection(Of UnderlyingPolicyNumber))
            ' Replacing the collection through this setter is the only path here that calls
            ' SetFieldValue for UnderlyingPolicyNumbers. Adding items to the returned collection
            ' does not pass through it.
            Me.SetFieldValue(Of InsCollection(Of UnderlyingPolicyNumber))(m_UnderlyingPolicyNumbers, pUnderlyingPolicyNumbers, "UnderlyingPolicyNumbers", False)
        End Set
    End Property

    Public Property ProfessionalLiabilities() As InsCollection(Of ProfessionalLiability)
        Get
            If m_ProfessionalLiabilities Is Nothing Then
                ' ProfessionalLiabilities and PersonalLiabilities are separate collections with
                ' separate fields, and nothing here moves items between them.
                m_ProfessionalLiabilities = New InsCollection(Of ProfessionalLiability)
            End If
            Return m_ProfessionalLiabilities
        End Get
        Set(ByVal pProfessionalLiabilities As InsCollection(Of ProfessionalLiability))
            Me.SetFieldValue(Of InsCollection(Of ProfessionalLiability))(m_ProfessionalLiabilities, pProfessionalLiabilities, "ProfessionalLiabilities", False)
        End Set
    End Property

    Public Property ClassCodes() As InsCollection(Of ClassCode)
        Get
            If m_ClassCodes Is Nothing Then
                ' ClassCodes follows the same read-creates rule. A caller can add items right
                ' after reading without checking for Nothing first.
                m_ClassCodes = New InsCollection(Of ClassCode)
            End If
            Return m_ClassCodes
        End Get
        Set(ByVal pClassCodes As InsCollection(Of ClassCode))
            Me.SetFieldValue(Of InsCollection(Of ClassCode))(m_ClassCodes, pClassCodes, "ClassCodes", False)
        End Set
    End Property

    Public Property PolicyInfos() As InsCollection(Of PolicyInfo)
        Get
            If m_PolicyInfos Is Nothing Then
                ' The collection created here belongs to this level alone, because each
                ' PolicyLevel instance has its own m_PolicyInfos field.
                m_PolicyInfos = New InsCollection(Of PolicyInfo)
            End If
            Return m_PolicyInfos
        End Get
        Set(ByVal pPolicyInfos As InsCollection(Of PolicyInfo))
            Me.SetFieldValue(Of InsCollection(Of PolicyInfo))(m_PolicyInfos, pPolicyInfos, "PolicyInfos", False)
        End Set
    End Property

    Public Property PersonalLiabilities() As InsCollection(Of PersonalLiability)
        Get
            If m_PersonalLiabilities Is Nothing Then
                m_PersonalLiabilities = New InsCollection(Of PersonalLiability)
            End If
            Return m_PersonalLiabilities
        End Get
        Set(ByVal pPersonalLiabilities As InsCollection(Of PersonalLiability))
            Me.SetFieldValue(Of InsCollection(Of PersonalLiability))(m_PersonalLiabilities, pPersonalLiabilities, "PersonalLiabilities", False)
        End Set
    End Property

    Public Property ThirdPartyDesignees() As InsCollection(Of ThirdPartyDesignee)
        Get
            If m_ThirdPartyDesignees Is Nothing Then
                ' ThirdPartyDesignees is unrelated to the ThirdPartyData object above. Each has
                ' its own field and getter.
                m_ThirdPartyDesignees = New InsCollection(Of ThirdPartyDesignee)
            End If
            Return m_ThirdPartyDesignees
        End Get
        Set(ByVal pThirdPartyDesignees As InsCollection(Of ThirdPartyDesignee))
            Me.SetFieldValue(Of InsCollection(Of ThirdPartyDesignee))(m_ThirdPartyDesignees, pThirdPartyDesignees, "ThirdPartyDesignees", False)
        End Set
    End Property

    Public Property ExcessLimits() As InsCollection(Of ExcessLimit)
        Get
            If m_ExcessLimits Is Nothing Then
                ' ExcessLimits is created empty on first read like the other lists, so a read
                ' alone adds no items.
                m_ExcessLimits = New InsCollection(Of ExcessLimit)
            End If
            Return m_ExcessLimits
        End Get
        Set(ByVal pExcessLimits As InsCollection(Of ExcessLimit))
            Me.SetFieldValue(Of InsCollection(Of ExcessLimit))(m_ExcessLimits, pExcessLimits, "ExcessLimits", False)
        End Set
    End Property

    Public Property ExperienceRatings() As InsCollection(Of ExperienceRating)
        Get
            If m_ExperienceRatings Is Nothing Then
                ' ExperienceRatings and ScheduledRatings are kept in separate collections, and
                ' neither getter or setter reads the other.
                m_ExperienceRatings = New InsCollection(Of ExperienceRating)
            End If
            Return m_ExperienceRatings
        End Get
        Set(ByVal pExperienceRatings As InsCollection(Of ExperienceRating))
            Me.SetFieldValue(Of InsCollection(Of ExperienceRating))(m_ExperienceRatings, pExperienceRatings, "ExperienceRatings", False)
        End Set
    End Property

    Public Property ScheduledRatings() As InsCollection(Of ScheduledRating)
        Get
            If m_ScheduledRatings Is Nothing Then
                m_ScheduledRatings = New InsCollection(Of ScheduledRating)
            End If
            Return m_ScheduledRatings
        End Get
        Set(ByVal pScheduledRatings As InsCollection(Of ScheduledRating))
            Me.SetFieldValue(Of InsCollection(Of ScheduledRating))(m_ScheduledRatings, pScheduledRatings, "ScheduledRatings", False)
        End Set
    End Property

    Public Property PolicyModifications() As InsCollection(Of PolicyModification)
        Get
            If m_PolicyModifications Is Nothing Then
                ' PolicyModifications keeps its own collection. It is separate from the Conditions
                ' and Breakouts lists, which use the same lazy rule.
                m_PolicyModifications = New InsCollection(Of PolicyModification)
            End If
            Return m_PolicyModifications
        End Get
        Set(ByVal pPolicyModifications As InsCollection(Of PolicyModification))
            Me.SetFieldValue(Of InsCollection(Of PolicyModification))(m_PolicyModifications, pPolicyModifications, "PolicyModifications", False)
        End Set
    End Property

    Public Property OtherPolicy() As OtherPolicy
        Get
            ' OtherPolicy stays Nothing until assigned, so callers must check before use.
            Return m_OtherPolicy
        End Get

        Set(ByVal pOtherPolicy As OtherPolicy)
            ' OtherPolicy is a single object, and nothing here ties it to the PolicyInfos
            ' collection.
            Me.SetFieldValue(Of OtherPolicy)(m_OtherPolicy, pOtherPolicy, "OtherPolicy", False)
        End Set
    End Property

    ''' <summary>
    ''' These column names are plain strings, so they are checked only at run time. Keep both arrays
    ''' in step with the PolicyLevelTieringInfoLink table, because a renamed column is not caught at
    ''' compile time.
    ''' </summary>
    <LinkTable("PolicyLevelTieringInfoLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "tieringinfo_num"},
    New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    Public Property TieringInformation() As TieringInformation
        Get
            ' TieringInformation stays Nothing until assigned. A read does not create it.
            Return m_TieringInformation
        End Get
        Set(ByVal pTieringInformation As TieringInformation)
            ' The tiering and pilot history links use the same column lists except for the last
            ' key column: tieringinfo_num here, pilothistory_num there.
            Me.SetFieldValue(Of TieringInformation)(m_TieringInformation, pTieringInformation, "TieringInformation", False)
        End Set
    End Property

    Public Property RenewalOffers() As RenewalOffer
        Get
            ' RenewalOffers holds one RenewalOffer object, not a collection, and stays Nothing
            ' until assigned.
            Return m_RenewalOffers
        End Get
        Set(ByVal pRenewalOffers As RenewalOffer)
            Me.SetFieldValue(Of RenewalOffer)(m_RenewalOffers, pRenewalOffers, "RenewalOffers", False)
        End Set
    End Property

    ''' <summary>
    ''' This link lists its columns in a different order from the tiering and pilot history links
    ''' and has no added_date. Do not copy one LinkTable attribute onto another without adjusting
    ''' it.
    ''' </summary>
    <LinkTable("PolicyLevelInclusionExclusionLink", New String() {"policy_id", "policyimage_num", "inclusionexclusion_num", "policylevel_num"},
    New String() {"detailstatuscode_id", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property InclusionsExclusions() As InsCollection(Of InclusionExclusion)
        Get
            If m_InclusionsExclusions Is Nothing Then
                ' InclusionsExclusions carries a LinkTable attribute, but its getter is the same
                ' lazy one the plain collections use. The attribute changes nothing about how the
                ' property reads or writes.
                m_InclusionsExclusions = New InsCollection(Of InclusionExclusion)
            End If
            Return m_InclusionsExclusions
        End Get
        Set(ByVal pInclusionsExclusions As InsCollection(Of InclusionExclusion))
            Me.SetFieldValue(Of InsCollection(Of InclusionExclusion))(m_InclusionsExclusions, pInclusionsExclusions, "InclusionsExclusions", False)
        End Set
    End Property

    Public Property AutoSymbolDescriptions() As InsCollection(Of AutoSymbolDescription)
        Get
            If m_AutoSymbolDescriptions Is Nothing Then
                ' AutoSymbolDescriptions and AutoSymbols are separate collections, and nothing
                ' here keeps their items matched.
                m_AutoSymbolDescriptions = New InsCollection(Of AutoSymbolDescription)
            End If
            Return m_AutoSymbolDescriptions
        End Get
        Set(ByVal pAutoSymbolDescriptions As InsCollection(Of AutoSymbolDescription))
            Me.SetFieldValue(Of InsCollection(Of AutoSymbolDescription))(m_AutoSymbolDescriptions, pAutoSymbolDescriptions, "AutoSymbolDescriptions", False)
        End Set
    End Property

    Public Property CommissionContribution() As CommissionContribution
        Get
            ' CommissionContribution is created on first read and its change state is reset. Once
            ' read, it is no longer Nothing and will be serialized.
            If m_CommissionContribution Is Nothing Then
                m_CommissionContribution = New CommissionContribution
                m_CommissionContribution.ResetIsChanged()
            End If
            Return m_CommissionContribution
        End Get
        Set(ByVal pCommissionContribution As CommissionContribution)
            ' Assigning Nothing here lasts only until the next read, which creates a new
            ' CommissionContribution and resets its change state.
            Me.SetFieldValue(Of CommissionContribution)(m_CommissionContribution, pCommissionContribution, "CommissionContribution", False)
        End Set
    End Property

    Public Property AutoSymbols As InsCollection(Of AutoSymbol)
        Get
            If m_AutoSymbols Is Nothing Then
                ' Like the descriptions list, AutoSymbols is created empty on first read and is
                ' not reset afterwards.
                m_AutoSymbols = New InsCollection(Of AutoSymbol)
            End If

            Return m_AutoSymbols
        End Get

        Set(ByVal pAutoSymbols As InsCollection(Of AutoSymbol))
            Me.SetFieldValue(Of InsCollection(Of AutoSymbol))(m_AutoSymbols, pAutoSymbols, "AutoSymbols", False)
        End Set
    End Property

    Public Property ProblemPolicyAccounts() As InsCollection(Of ProblemPolicyAccount)
        Get
            If m_ProblemPolicyAccounts Is Nothing Then
                ' ProblemPolicyAccounts follows the same lazy rule, so the getter returns an empty
                ' collection instead of Nothing.
                m_ProblemPolicyAccounts = New InsCollection(Of ProblemPolicyAccount)
            End If

            Return m_ProblemPolicyAccounts
        End Get

        Set(ByVal pProblemPolicyAccounts As InsCollection(Of ProblemPolicyAccount))
            Me.SetFieldValue(Of InsCollection(Of ProblemPolicyAccount))(m_ProblemPolicyAccounts, pProblemPolicyAccounts, "ProblemPolicyAccounts", False)
        End Set
    End Property

    Public Property PolicyImageAgentReview() As InsCollection(Of PolicyImageAgentReview)
        Get
            If m_PolicyImageAgentReview Is Nothing Then
                ' The property is named in the singular but holds a collection of
                ' PolicyImageAgentReview items, created empty on first read.
                m_PolicyImageAgentReview = New InsCollection(Of PolicyImageAgentReview)
            End If

            Return m_PolicyImageAgentReview
        End Get

        Set(ByVal pPolicyImageAgentReview As InsCollection(Of PolicyImageAgentReview))
            Me.SetFieldValue(Of InsCollection(Of PolicyImageAgentReview))(m_PolicyImageAgentReview, pPolicyImageAgentReview, "PolicyImageAgentReview", False)
        End Set
    End Property

    Public Property LossRatios() As InsCollection(Of LossRatio)
        Get
            If m_LossRatios Is Nothing Then
                ' LossRatios is created empty on first read like the other collections, with no
                ' change-state reset.
                m_LossRatios = New InsCollection(Of LossRatio)
            End If

            Return m_LossRatios
        End Get

        Set(ByVal pLossRatios As InsCollection(Of LossRatio))
            Me.SetFieldValue(Of InsCollection(Of LossRatio))(m_LossRatios, pLossRatios, "LossRatios", False)
        End Set
    End Property

    Public Property StudentsAwayAtSchool() As InsCollection(Of StudentAwayAtSchool)
        Get
            If m_StudentsAwayAtSchool Is Nothing Then
                m_StudentsAwayAtSchool = New InsCollection(Of StudentAwayAtSchool)
            End If
            Return m_StudentsAwayAtSchool
        End Get
        Set(ByVal pStudentAwayData As InsCollection(Of StudentAwayAtSchool))
            ' The name string is StudentsAwayAtSchool, the same as the DataMember name on
            ' m_StudentsAwayAtSchool, not the StudentAwayData name used by the single-object
            ' property.
            Me.SetFieldValue(Of InsCollection(Of StudentAwayAtSchool))(m_StudentsAwayAtSchool, pStudentAwayData, "StudentsAwayAtSchool", False)
        End Set
    End Property

    Public Property OtherInsurance() As OtherInsurance
        Get
            ' OtherInsurance stays Nothing until assigned, so callers must check before use.
            Return m_OtherInsurance
        End Get
        Set(ByVal pOtherInsurance As OtherInsurance)
            ' OtherInsurance is a single object, replaced whole through SetFieldValue with False
            ' as the last argument.
            Me.SetFieldValue(Of OtherInsurance)(m_OtherInsurance, pOtherInsurance, "OtherInsurance", False)
        End Set
    End Property

    Public Property RequiredDocuments() As InsCollection(Of RequiredDocument)
        Get
            ' Unlike the other collections in this part, this getter does not create an empty
            ' collection. It returns Nothing until the property is set or a message carrying
            ' RequiredDocuments is read, so RequiredDocuments.Count on a new level throws
            ' NullReferenceException.
            Return m_RequiredDocuments
        End Get
        Set(ByVal pRequiredDocuments As InsCollection(Of RequiredDocument))
            Me.SetFieldValue(Of InsCollection(Of RequiredDocument))(m_RequiredDocuments, pRequiredDocuments, "RequiredDocuments", False)
        End Set
    End Property

    Public Property Breakouts() As InsCollection(Of Breakout)
        Get
            If m_Breakouts Is Nothing Then
                ' Breakouts follows the usual lazy rule, so it is never Nothing once read.
                m_Breakouts = New InsCollection(Of Breakout)
            End If
            Return m_Breakouts
        End Get
        Set(ByVal pBreakouts As InsCollection(Of Breakout))
            Me.SetFieldValue(Of InsCollection(Of Breakout))(m_Breakouts, pBreakouts, "Breakouts", False)
        End Set
    End Property

    Public Property PolicyPromos() As InsCollection(Of PolicyPromo)
        Get
            If m_PolicyPromos Is Nothing Then
                ' PolicyPromos is created empty on first read, and items added to it stay with
                ' this level.
                m_PolicyPromos = New InsCollection(Of PolicyPromo)
            End If
            Return m_PolicyPromos
        End Get
        Set(ByVal pPolicyPromos As InsCollection(Of PolicyPromo))
            Me.SetFieldValue(Of InsCollection(Of PolicyPromo))(m_PolicyPromos, pPolicyPromos, "PolicyPromos", False)
        End Set
    End Property

    ''' <summary>
    ''' The DataMember attributes sit on the fields, so the serializer reads and writes these fields
    ''' directly and never calls the getters above. A collection never read stays Nothing and is
    ''' omitted under EmitDefaultValue:=False, while one that was read but left empty is sent empty.
    ''' </summary>
    <DataMember(Name:="AutoSymbolDescriptions", EmitDefaultValue:=False)>
    Protected m_AutoSymbolDescriptions As InsCollection(Of AutoSymbolDescription)
    <DataMember(Name:="AutoSymbols", EmitDefaultValue:=False)>
    Protected m_AutoSymbols As InsCollection(Of AutoSymbol)
    <DataMember(Name:="Breakouts", EmitDefaultValue:=False)>
    Protected m_Breakouts As InsCollection(Of Breakout)
    <DataMember(Name:="ClassCodes", EmitDefaultValue:=False)>
    Protected m_ClassCodes As InsCollection(Of ClassCode)
    ''' <summary>
    ''' m_Conditions sits in this alphabetical block even though its property is declared last. Its
    ''' wire name, Conditions, comes from the Name argument.
    ''' </summary>
    <DataMember(Name:="Conditions", EmitDefaultValue:=False)>
    Protected m_Conditions As InsCollection(Of Condition)
    <DataMember(Name:="CoveragesIM", EmitDefaultValue:=False)>
    Protected m_CoveragesIM As InsCollection(Of InlandMarineCoverage)
    <DataMember(Name:="ExcessLimits", EmitDefaultValue:=False)>
    Protected m_ExcessLimits As InsCollection(Of ExcessLimit)
    <DataMember(Name:="ExperienceRatings", EmitDefaultValue:=False)>
    Protected m_ExperienceRatings As InsCollection(Of ExperienceRating)
    <DataMember(Name:="InclusionsExclusions", EmitDefaultValue:=False)>
    Protected m_InclusionsExclusions As InsCollection(Of InclusionExclusion)
    <DataMember(Name:="LossRatios", EmitDefaultValue:=False)>
    Protected m_LossRatios As InsCollection(Of LossRatio)
    <DataMember(Name:="PersonalLiabilities", EmitDefaultValue:=False)>
    Protected m_PersonalLiabilities As InsCollection(Of PersonalLiability)
    <DataMember(Name:="PolicyDetailFees", EmitDefaultValue:=False)>
    Protected m_PolicyDetailFees As InsCollection(Of PolicyDetailFee)
    <DataMember(Name:="PolicyImageAgentReview", EmitDefaultValue:=False)>
    Protected m_PolicyImageAgentReview As InsCollection(Of PolicyImageAgentReview)
    <DataMember(Name:="PolicyInfos", EmitDefaultValue:=False)>
    Protected m_PolicyInfos As InsCollection(Of PolicyInfo)
    <DataMember(Name:="PolicyModifications", EmitDefaultValue:=False)>
    Protected m_PolicyModifications As InsCollection(Of PolicyModification)
    <DataMember(Name:="PolicyPromos", EmitDefaultValue:=False)>
    Protected m_PolicyPromos As InsCollection(Of PolicyPromo)
    <DataMember(Name:="ProblemPolicyAccounts", EmitDefaultValue:=False)>
    Protected m_ProblemPolicyAccounts As InsCollection(Of ProblemPolicyAccount)
    <DataMember(Name:="ProfessionalLiabilities", EmitDefaultValue:=False)>
    Protected m_ProfessionalLiabilities As InsCollection(Of ProfessionalLiability)
    ''' <summary>
    ''' RequiredDocuments has no lazy getter, so this is the one field in the block that can still
    ''' be Nothing after code reads the property.
    ''' </summary>
    <DataMember(Name:="RequiredDocuments", EmitDefaultValue:=False)>
    Protected m_RequiredDocuments As InsCollection(Of RequiredDocument)
    <DataMember(Name:="ScheduledRatings", EmitDefaultValue:=False)>
    Protected m_ScheduledRatings As InsCollection(Of ScheduledRating)
    ''' <summary>
    ''' This field backs only the StudentsAwayAtSchool collection, while the single StudentAwayData
    ''' object has a field of its own.
    ''' </summary>
    <DataMember(Name:="StudentsAwayAtSchool", EmitDefaultValue:=False)>
    Protected m_StudentsAwayAtSchool As InsCollection(Of StudentAwayAtSchool)
    <DataMember(Name:="ThirdPartyDesignees", EmitDefaultValue:=False)>
    Protected m_ThirdPartyDesignees As InsCollection(Of ThirdPartyDesignee)
    <DataMember(Name:="UnderlyingPolicyNumbers", EmitDefaultValue:=False)>
    Protected m_UnderlyingPolicyNumbers As InsCollection(Of UnderlyingPolicyNumber)
    ''' <summary>
    ''' The wire name comes from the Name argument, not the field name. Renaming m_ValidateAddresses
    ''' alone leaves the message unchanged, but changing the Name string changes the message format.
    ''' </summary>
    <DataMember(Name:="ValidateAddresses", EmitDefaultValue:=False)>
    Protected m_ValidateAddresses As InsCollection(Of Address)
    ''' <summary>
    ''' Keep these strings in step with the PolicyLevelPilotHistoryLink table. They are not checked
    ''' at compile time.
    ''' </summary>
    <LinkTable("PolicyLevelPilotHistoryLink", New String() {"policy_id", "policyimage_num", "policylevel_num", "pilothistory_num"},
    New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    Public Property PilotHistory() As PilotHistory
        Get
            ' PilotHistory stays Nothing until assigned. A read does not create it.
            Return m_PilotHistory
        End Get
        Set(ByVal pPilotHistory As PilotHistory)
            ' PilotHistory is a single object, replaced whole through SetFieldValue with False as
            ' the last argument.
            Me.SetFieldValue(Of PilotHistory)(m_PilotHistory, pPilotHistory, "PilotHistory", False)
        End Set
    End Property

    Public Property Conditions As InsCollection(Of Condition)
        Get
            If m_Conditions Is Nothing Then
                ' Conditions is the last property here and follows the same lazy rule. Its setter
                ' parameter is named value, unlike the p-prefixed parameters elsewhere, but it is
                ' handled the same way.
                m_Conditions = New InsCollection(Of Condition)
            End If
            Return m_Conditions
        End Get
        Set(value As InsCollection(Of Condition))
            Me.SetFieldValue(Of InsCollection(Of Condition))(m_Conditions, value, "Conditions", False)
        End Set
    End Property

End Class
End Namespace
