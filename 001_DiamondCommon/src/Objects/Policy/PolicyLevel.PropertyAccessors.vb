Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects.ThirdParty
Namespace Objects.Policy
Partial Public Class PolicyLevel
    Inherits InsPolicyDetailTableObject

    Partial Friend NotInheritable Class PropertyAccessors

        ''' <summary>
        ''' Each accessor reads or writes exactly one PolicyLevel property, with the level passed
        ''' first. None checks for a Nothing level, so passing Nothing throws NullReferenceException
        ''' at the member access. Setters hand the value straight to the property, so only that
        ''' property's own setter logic applies. Friend limits every accessor to this assembly.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetPersonalInlandMarine(ByVal level As PolicyLevel, ByVal value As PersonalInlandMarine)
            ' Being nested in PolicyLevel, this class can reach PolicyLevel members at any access
            ' level. Its methods are instance members, not Shared, so a caller needs a
            ' PropertyAccessors instance before calling any of them.
            level.PersonalInlandMarine = value
        End Sub

        ''' <summary>
        ''' Returns CoveragesIM exactly as the property getter yields it. Any lazy creation or null
        ''' handling lives in that getter, not here.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetCoveragesIM(ByVal level As PolicyLevel) As InsCollection(Of InlandMarineCoverage)
            ' No Try block wraps the read, so any exception raised by the CoveragesIM getter
            ' reaches the caller unchanged.
            Return level.CoveragesIM
        End Function

        ''' <summary>
        ''' Replaces the collection reference as a whole. Items already held by the level are not
        ''' merged with the new ones.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetCoveragesIM(ByVal level As PolicyLevel, ByVal value As InsCollection(Of InlandMarineCoverage))
            ' A later GetCoveragesIM call returns whatever the property getter yields. That equals
            ' this value only when neither the property's setter nor its getter alters what it is
            ' given.
            level.CoveragesIM = value
        End Sub

        ''' <summary>
        ''' TaxAddress is a single Address, while ValidateAddresses below is a collection. Keep the
        ''' two apart when wiring callers.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetTaxAddress(ByVal level As PolicyLevel) As Address
            ' The getter's result is returned directly with no copy made in this method, so the
            ' caller holds the same object the property hands back.
            Return level.TaxAddress
        End Function

        ''' <summary>
        ''' SpecialName comes from System.Runtime.CompilerServices and sets the special-name flag on
        ''' the method in metadata. Every accessor in this class carries it, so a new accessor added
        ''' here keeps the pattern by carrying it too.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetTaxAddress(ByVal level As PolicyLevel, ByVal value As Address)
            ' Only TaxAddress is written. ValidateAddresses keeps its current contents, so an
            ' address set here is not added to the list of addresses to validate by this call.
            level.TaxAddress = value
        End Sub

        <SpecialName()> _
        Friend Function GetValidateAddresses(ByVal level As PolicyLevel) As InsCollection(Of Address)
            ' The collection comes back exactly as the ValidateAddresses getter yields it. If that
            ' getter returns Nothing, so does this method, and a caller that enumerates the result
            ' must handle that case.
            Return level.ValidateAddresses
        End Function

        ''' <summary>
        ''' Assigning here replaces the full list of addresses to validate.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetValidateAddresses(ByVal level As PolicyLevel, ByVal value As InsCollection(Of Address))
            ' The reference is assigned rather than filled item by item. Changes a caller later
            ' makes to value show through the level only if the property stores this same object.
            level.ValidateAddresses = value
        End Sub

        <SpecialName()> _
        Friend Function GetPolicyDetailFees(ByVal level As PolicyLevel) As InsCollection(Of PolicyDetailFee)
            ' Fees are read only through PolicyDetailFees, and this accessor does no summing,
            ' sorting or filtering of them.
            Return level.PolicyDetailFees
        End Function

        <SpecialName()> _
        Friend Sub SetPolicyDetailFees(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyDetailFee))
            ' A Nothing value and an empty collection are both handed on as they are, and this
            ' method does not tell them apart.
            level.PolicyDetailFees = value
        End Sub

        <SpecialName()> _
        Friend Function GetAgentName(ByVal level As PolicyLevel) As Name
            ' AgentName is a single Name object, not a collection, so the caller receives one
            ' object or whatever the getter yields when none is set.
            Return level.AgentName
        End Function

        <SpecialName()> _
        Friend Sub SetAgentName(ByVal level As PolicyLevel, ByVal value As Name)
            ' The whole Name object is replaced. No individual name parts are copied from value
            ' into the Name the level already holds.
            level.AgentName = value
        End Sub

        ''' <summary>
        ''' Qualified with ThirdParty so the type name is kept apart from the PolicyLevel property
        ''' of the same name.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetThirdPartyData(ByVal level As PolicyLevel) As ThirdParty.ThirdPartyData
            ' No conversion is done between the property and the return type, because both are
            ' ThirdParty.ThirdPartyData.
            Return level.ThirdPartyData
        End Function

        ''' <summary>
        ''' Same qualification as the getter; both signatures must name the same type.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetThirdPartyData(ByVal level As PolicyLevel, ByVal value As ThirdParty.ThirdPartyData)
            ' ThirdPartyData and ThirdPartyDesignees are separate properties, so writing this
            ' single object leaves the designee collection as it was.
            level.ThirdPartyData = value
        End Sub

        <SpecialName()> _
        Friend Function GetPersonalUmbrella(ByVal level As PolicyLevel) As PersonalUmbrella
            ' Reading PersonalUmbrella here has no side effect of its own. Any work done on read
            ' belongs to the property getter.
            Return level.PersonalUmbrella
        End Function

        <SpecialName()> _
        Friend Sub SetPersonalUmbrella(ByVal level As PolicyLevel, ByVal value As PersonalUmbrella)
            ' Replacing PersonalUmbrella does not touch UnderlyingPolicyNumbers, which has its own
            ' accessor pair below.
            level.PersonalUmbrella = value
        End Sub

        <SpecialName()> _
        Friend Function GetUnderlyingPolicyNumbers(ByVal level As PolicyLevel) As InsCollection(Of UnderlyingPolicyNumber)
            ' The result is the whole collection of UnderlyingPolicyNumber items, not any single
            ' number, so a caller picks items out of it.
            Return level.UnderlyingPolicyNumbers
        End Function

        <SpecialName()> _
        Friend Sub SetUnderlyingPolicyNumbers(ByVal level As PolicyLevel, ByVal value As InsCollection(Of UnderlyingPolicyNumber))
            level.UnderlyingPolicyNumbers = value
        End Sub

        <SpecialName()> _
        Friend Function GetProfessionalLiabilities(ByVal level As PolicyLevel) As InsCollection(Of ProfessionalLiability)
            ' Each item is a ProfessionalLiability, and this collection is separate from
            ' PersonalLiabilities further down. Reading one says nothing about the other.
            Return level.ProfessionalLiabilities
        End Function

        <SpecialName()> _
        Friend Sub SetProfessionalLiabilities(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ProfessionalLiability))
            ' A failure inside the ProfessionalLiabilities setter propagates out of this Sub,
            ' since nothing here catches or logs it.
            level.ProfessionalLiabilities = value
        End Sub

        <SpecialName()> _
        Friend Function GetClassCodes(ByVal level As PolicyLevel) As InsCollection(Of ClassCode)
            Return level.ClassCodes
        End Function

        <SpecialName()> _
        Friend Sub SetClassCodes(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ClassCode))
            ' No lock is taken. If two threads set ClassCodes on the same level at once, whichever
            ' assignment runs last wins, unless the property itself synchronizes.
            level.ClassCodes = value
        End Sub

        <SpecialName()> _
        Friend Function GetPolicyInfos(ByVal level As PolicyLevel) As InsCollection(Of PolicyInfo)
            Return level.PolicyInfos
        End Function

        <SpecialName()> _
        Friend Sub SetPolicyInfos(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyInfo))
            ' PolicyInfos is replaced as a unit. A caller that wants to change one PolicyInfo must
            ' get the collection rather than build a new one, or else supply every item again.
            level.PolicyInfos = value
        End Sub

        <SpecialName()> _
        Friend Function GetPersonalLiabilities(ByVal level As PolicyLevel) As InsCollection(Of PersonalLiability)
            Return level.PersonalLiabilities
        End Function

        <SpecialName()> _
        Friend Sub SetPersonalLiabilities(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PersonalLiability))
            ' Setting PersonalLiabilities leaves ProfessionalLiabilities untouched. Each
            ' collection has its own accessor pair.
            level.PersonalLiabilities = value
        End Sub

        <SpecialName()> _
        Friend Function GetExcessLimits(ByVal level As PolicyLevel) As InsCollection(Of ExcessLimit)
            Return level.ExcessLimits
        End Function

        <SpecialName()> _
        Friend Sub SetExcessLimits(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ExcessLimit))
            ' For example, if ExcessLimits holds two limits and value holds one, then after this
            ' call the level refers to the one-item collection. The two earlier limits are then no
            ' longer reachable through ExcessLimits, provided the property stores what it
            ' receives.
            level.ExcessLimits = value
        End Sub

        <SpecialName()> _
        Friend Function GetExperienceRatings(ByVal level As PolicyLevel) As InsCollection(Of ExperienceRating)
            ' ExperienceRatings and ScheduledRatings are two distinct collections with separate
            ' accessors, so a rating read here is never drawn from the scheduled list.
            Return level.ExperienceRatings
        End Function

        <SpecialName()> _
        Friend Sub SetExperienceRatings(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ExperienceRating))
            level.ExperienceRatings = value
        End Sub

        <SpecialName()> _
        Friend Function GetScheduledRatings(ByVal level As PolicyLevel) As InsCollection(Of ScheduledRating)
            Return level.ScheduledRatings
        End Function

        <SpecialName()> _
        Friend Sub SetScheduledRatings(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ScheduledRating))
            ' Assigning ScheduledRatings does not recompute or clear ExperienceRatings. Callers
            ' that keep the two in step must set both.
            level.ScheduledRatings = value
        End Sub

        ''' <summary>
        ''' Items are PolicyModification records, keyed per image by policymodification_num. Two
        ''' items with the same UnitNum in one image would share a table key.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetPolicyModifications(ByVal level As PolicyLevel) As InsCollection(Of PolicyModification)
            Return level.PolicyModifications
        End Function

        ''' <summary>
        ''' The incoming collection is assigned as is. Key and UnitNum values are not checked here.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetPolicyModifications(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyModification))
            level.PolicyModifications = value
        End Sub

        <SpecialName()> _
        Friend Function GetOtherPolicy(ByVal level As PolicyLevel) As OtherPolicy
            ' OtherPolicy and OtherInsurance are distinct single-object properties, and writing
            ' one through its setter does not change the other.
            Return level.OtherPolicy
        End Function

        <SpecialName()> _
        Friend Sub SetOtherPolicy(ByVal level As PolicyLevel, ByVal value As OtherPolicy)
            level.OtherPolicy = value
        End Sub

        <SpecialName()> _
        Friend Function GetTieringInformation(ByVal level As PolicyLevel) As TieringInformation
            ' TieringInformation is one object, so the caller receives at most that single
            ' instance from the getter.
            Return level.TieringInformation
        End Function

        <SpecialName()> _
        Friend Sub SetTieringInformation(ByVal level As PolicyLevel, ByVal value As TieringInformation)
            level.TieringInformation = value
        End Sub

        ''' <summary>
        ''' The type is one RenewalOffer, not a collection, so callers get and set a single object.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetRenewalOffers(ByVal level As PolicyLevel) As RenewalOffer
            Return level.RenewalOffers
        End Function

        <SpecialName()> _
        Friend Sub SetRenewalOffers(ByVal level As PolicyLevel, ByVal value As RenewalOffer)
            level.RenewalOffers = value
        End Sub

        <SpecialName()> _
        Friend Function GetInclusionsExclusions(ByVal level As PolicyLevel) As InsCollection(Of InclusionExclusion)
            ' The returned collection mixes no other item type. Each entry is an
            ' InclusionExclusion as declared by the return type.
            Return level.InclusionsExclusions
        End Function

        <SpecialName()> _
        Friend Sub SetInclusionsExclusions(ByVal level As PolicyLevel, ByVal value As InsCollection(Of InclusionExclusion))
            level.InclusionsExclusions = value
        End Sub

        <SpecialName()> _
        Friend Function GetAutoSymbolDescriptions(ByVal level As PolicyLevel) As InsCollection(Of AutoSymbolDescription)
            Return level.AutoSymbolDescriptions
        End Function

        <SpecialName()> _
        Friend Sub SetAutoSymbolDescriptions(ByVal level As PolicyLevel, ByVal value As InsCollection(Of AutoSymbolDescription))
            level.AutoSymbolDescriptions = value
        End Sub

        <SpecialName()> _
        Friend Function GetCommissionContribution(ByVal level As PolicyLevel) As CommissionContribution
            ' CommissionContribution is a single object. The getter result passes through with no
            ' arithmetic done here.
            Return level.CommissionContribution
        End Function

        <SpecialName()> _
        Friend Sub SetCommissionContribution(ByVal level As PolicyLevel, ByVal value As CommissionContribution)
            level.CommissionContribution = value
        End Sub

        ''' <summary>
        ''' AutoSymbols and AutoSymbolDescriptions are separate collections. Setting one leaves the
        ''' other untouched.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetAutoSymbols(ByVal level As PolicyLevel) As InsCollection(Of AutoSymbol)
            Return level.AutoSymbols
        End Function

        <SpecialName()> _
        Friend Sub SetAutoSymbols(ByVal level As PolicyLevel, ByVal value As InsCollection(Of AutoSymbol))
            level.AutoSymbols = value
        End Sub

        <SpecialName()> _
        Friend Function GetThirdPartyDesignees(ByVal level As PolicyLevel) As InsCollection(Of ThirdPartyDesignee)
            ' Each entry is a ThirdPartyDesignee, as declared by the return type. The collection
            ' as a whole is held apart from the single ThirdPartyData object above.
            Return level.ThirdPartyDesignees
        End Function

        <SpecialName()> _
        Friend Sub SetThirdPartyDesignees(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ThirdPartyDesignee))
            level.ThirdPartyDesignees = value
        End Sub

        <SpecialName()> _
        Friend Function GetProblemPolicyAccounts(ByVal level As PolicyLevel) As InsCollection(Of ProblemPolicyAccount)
            Return level.ProblemPolicyAccounts
        End Function

        <SpecialName()> _
        Friend Sub SetProblemPolicyAccounts(ByVal level As PolicyLevel, ByVal value As InsCollection(Of ProblemPolicyAccount))
            ' ProblemPolicyAccounts is set as a whole collection. An empty collection and Nothing
            ' are passed to the property alike.
            level.ProblemPolicyAccounts = value
        End Sub

        ''' <summary>
        ''' PolicyImageAgentReview holds a collection even though its name is singular.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetPolicyImageAgentReview(ByVal level As PolicyLevel) As InsCollection(Of PolicyImageAgentReview)
            Return level.PolicyImageAgentReview
        End Function

        <SpecialName()> _
        Friend Sub SetPolicyImageAgentReview(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyImageAgentReview))
            ' The property and its item type share the name PolicyImageAgentReview. In this
            ' signature the As clause names the type, while level.PolicyImageAgentReview names the
            ' property.
            level.PolicyImageAgentReview = value
        End Sub

        <SpecialName()> _
        Friend Function GetLossRatios(ByVal level As PolicyLevel) As InsCollection(Of LossRatio)
            ' LossRatios comes back as held by the level. This method performs no ratio
            ' calculation.
            Return level.LossRatios
        End Function

        <SpecialName()> _
        Friend Sub SetLossRatios(ByVal level As PolicyLevel, ByVal value As InsCollection(Of LossRatio))
            level.LossRatios = value
        End Sub

        <SpecialName()> _
        Friend Function GetStudentsAwayAtSchool(ByVal level As PolicyLevel) As InsCollection(Of StudentAwayAtSchool)
            Return level.StudentsAwayAtSchool
        End Function

        <SpecialName()> _
        Friend Sub SetStudentsAwayAtSchool(ByVal level As PolicyLevel, ByVal value As InsCollection(Of StudentAwayAtSchool))
            ' StudentsAwayAtSchool is plural while its item type StudentAwayAtSchool is singular.
            ' Use the plural for the property and the singular for items when adding code.
            level.StudentsAwayAtSchool = value
        End Sub

        <SpecialName()> _
        Friend Function GetOtherInsurance(ByVal level As PolicyLevel) As OtherInsurance
            Return level.OtherInsurance
        End Function

        <SpecialName()> _
        Friend Sub SetOtherInsurance(ByVal level As PolicyLevel, ByVal value As OtherInsurance)
            ' Writing OtherInsurance replaces the one object it holds, and OtherPolicy keeps its
            ' own value.
            level.OtherInsurance = value
        End Sub

        <SpecialName()> _
        Friend Function GetRequiredDocuments(ByVal level As PolicyLevel) As InsCollection(Of RequiredDocument)
            ' RequiredDocuments is returned without checking whether any documents are present, so
            ' a caller can receive an empty collection.
            Return level.RequiredDocuments
        End Function

        <SpecialName()> _
        Friend Sub SetRequiredDocuments(ByVal level As PolicyLevel, ByVal value As InsCollection(Of RequiredDocument))
            level.RequiredDocuments = value
        End Sub

        <SpecialName()> _
        Friend Function GetBreakouts(ByVal level As PolicyLevel) As InsCollection(Of Breakout)
            Return level.Breakouts
        End Function

        <SpecialName()> _
        Friend Sub SetBreakouts(ByVal level As PolicyLevel, ByVal value As InsCollection(Of Breakout))
            ' Breakouts is replaced as a unit. Items that were in the old collection are not
            ' carried into value by this method.
            level.Breakouts = value
        End Sub

        ''' <summary>
        ''' Items are PolicyLevelAdditionalInterestListLink. Only that link type fits this
        ''' collection.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetAdditionalInterestListLinks(ByVal level As PolicyLevel) As InsCollection(Of PolicyLevelAdditionalInterestListLink)
            Return level.AdditionalInterestListLinks
        End Function

        <SpecialName()> _
        Friend Sub SetAdditionalInterestListLinks(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyLevelAdditionalInterestListLink))
            level.AdditionalInterestListLinks = value
        End Sub

        <SpecialName()> _
        Friend Function GetPolicyPromos(ByVal level As PolicyLevel) As InsCollection(Of PolicyPromo)
            ' PolicyPromos comes back as held by the level. Each entry is a PolicyPromo, and no
            ' promo is applied or checked here.
            Return level.PolicyPromos
        End Function

        <SpecialName()> _
        Friend Sub SetPolicyPromos(ByVal level As PolicyLevel, ByVal value As InsCollection(Of PolicyPromo))
            level.PolicyPromos = value
        End Sub

        ''' <summary>
        ''' PilotHistory is a single object, so this setter replaces it outright.
        ''' </summary>
        <SpecialName()> _
        Friend Function GetPilotHistory(ByVal level As PolicyLevel) As PilotHistory
            Return level.PilotHistory
        End Function

        <SpecialName()> _
        Friend Sub SetPilotHistory(ByVal level As PolicyLevel, ByVal value As PilotHistory)
            ' A set followed by GetPilotHistory returns what the getter yields. That matches value
            ' only if the property keeps what it is given.
            level.PilotHistory = value
        End Sub

        <SpecialName()> _
        Friend Function GetConditions(ByVal level As PolicyLevel) As InsCollection(Of Condition)
            ' Conditions is the last property with an accessor pair here. A new PolicyLevel
            ' property gets its accessors by adding one Function and one Sub in this same shape,
            ' each marked SpecialName and taking the level first.
            Return level.Conditions
        End Function

        ''' <summary>
        ''' Like every setter here, this passes Nothing through unchanged when given Nothing.
        ''' </summary>
        <SpecialName()> _
        Friend Sub SetConditions(ByVal level As PolicyLevel, ByVal value As InsCollection(Of Condition))
            level.Conditions = value
        End Sub

    End Class

End Class
End Namespace
