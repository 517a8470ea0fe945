' Builds the lazily created registry of a PolicyLevel's named child properties. The registry sits
' on top of the base class's own child registry. Each entry pairs a key string with a getter and a
' setter lambda, so other code can read or replace a child by name without referring to the
' property directly. The registry is built once, on first access to Children, and the same
' instance is returned afterwards.
Namespace Objects.Policy
    Partial Public Class PolicyLevel
        Inherits InsPolicyDetailTableObject

#Region " Public Properties "

        ''' <summary>
        ''' Overrides the base class's Children, so callers that hold a PolicyLevel through the
        ''' InsPolicyDetailTableObject type still get this extended registry. It is read-only:
        ''' callers receive the registry and cannot assign a new one, though they can use its
        ''' getters and setters.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The registry is built only when m_Children is still Nothing, which is on the
                ' first read of Children. Every later read skips all 80 Add calls and returns the
                ' cached object, so anything done to the registry after that lasts for this
                ' instance.
                If m_Children Is Nothing Then
                    ' The new registry is constructed with MyBase.Children, the base class's
                    ' registry, before any PolicyLevel entries are added, so the base's children
                    ' are supplied first. Because that base property is read here, the base
                    ' registry is also produced during the first access.
                    m_Children = New Children(Of PolicyLevel)(MyBase.Children)

                    ' Each Add takes three arguments: a key, a getter Function(x) returning the
                    ' child, and a setter Sub(x, y) that assigns y to that child. The lambdas take
                    ' the PolicyLevel as the parameter x rather than capturing Me, so an entry
                    ' works on whichever instance is passed to it. Each key spells the same name
                    ' as the property its lambdas touch; if a key drifted from its lambdas, a
                    ' lookup by that name would read or write a different property.
                    m_Children.Add("PersonalAuto", Function(x) x.PersonalAuto, Sub(x, y) x.PersonalAuto = y)
                    m_Children.Add("PersonalFarm", Function(x) x.PersonalFarm, Sub(x, y) x.PersonalFarm = y)
                    m_Children.Add("ResidenceInfo", Function(x) x.ResidenceInfo, Sub(x, y) x.ResidenceInfo = y)
                    m_Children.Add("PriorCarrier", Function(x) x.PriorCarrier, Sub(x, y) x.PriorCarrier = y)
                    m_Children.Add("BlanketRating", Function(x) x.BlanketRating, Sub(x, y) x.BlanketRating = y)
                    m_Children.Add("WorkersCompensationForResidenceEmployees", Function(x) x.WorkersCompensationForResidenceEmployees, Sub(x, y) x.WorkersCompensationForResidenceEmployees = y)
                    m_Children.Add("CreditScore", Function(x) x.CreditScore, Sub(x, y) x.CreditScore = y)
                    m_Children.Add("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add("InsuranceScores", Function(x) x.InsuranceScores, Sub(x, y) x.InsuranceScores = y)
                    ' The setter assigns y to the property outright, so setting Coverages through
                    ' the registry replaces the whole existing value rather than merging into it.
                    ' The same holds for every entry in this list.
                    m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add("ScheduledCoverages", Function(x) x.ScheduledCoverages, Sub(x, y) x.ScheduledCoverages = y)
                    m_Children.Add("CoverageRatingVersions", Function(x) x.CoverageRatingVersions, Sub(x, y) x.CoverageRatingVersions = y)
                    m_Children.Add("HouseholdMembers", Function(x) x.HouseholdMembers, Sub(x, y) x.HouseholdMembers = y)
                    m_Children.Add("RatingComments", Function(x) x.RatingComments, Sub(x, y) x.RatingComments = y)
                    m_Children.Add("ClassificationCodes", Function(x) x.ClassificationCodes, Sub(x, y) x.ClassificationCodes = y)
                    m_Children.Add("GLClassifications", Function(x) x.GLClassifications, Sub(x, y) x.GLClassifications = y)
                    m_Children.Add("OtherMembersHousehold", Function(x) x.OtherMembersHousehold, Sub(x, y) x.OtherMembersHousehold = y)
                    m_Children.Add("PolicyAgencyFlags", Function(x) x.PolicyAgencyFlags, Sub(x, y) x.PolicyAgencyFlags = y)
                    m_Children.Add("PrintingControl", Function(x) x.PrintingControl, Sub(x, y) x.PrintingControl = y)
                    m_Children.Add("NoticesAndQuestionnaires", Function(x) x.NoticesAndQuestionnaires, Sub(x, y) x.NoticesAndQuestionnaires = y)
                    m_Children.Add("ScheduledPersonsADDCovs", Function(x) x.ScheduledPersonsADDCovs, Sub(x, y) x.ScheduledPersonsADDCovs = y)
                    m_Children.Add("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    m_Children.Add("PolicyForms", Function(x) x.PolicyForms, Sub(x, y) x.PolicyForms = y)
                    ' Entries that share a prefix, such as ScheduledCoverages,
                    ' ScheduledPersonsADDCovs and ScheduledItems, are still separate keys. Each
                    ' one maps only to the property spelled exactly like its key.
                    m_Children.Add("ScheduledItems", Function(x) x.ScheduledItems, Sub(x, y) x.ScheduledItems = y)
                    m_Children.Add("LossHistories", Function(x) x.LossHistories, Sub(x, y) x.LossHistories = y)
                    m_Children.Add("Exclusions", Function(x) x.Exclusions, Sub(x, y) x.Exclusions = y)
                    m_Children.Add("Motors", Function(x) x.Motors, Sub(x, y) x.Motors = y)
                    m_Children.Add("GoodStudentQuestionnaires", Function(x) x.GoodStudentQuestionnaires, Sub(x, y) x.GoodStudentQuestionnaires = y)
                    m_Children.Add("ApplicationExcessRates", Function(x) x.ApplicationExcessRates, Sub(x, y) x.ApplicationExcessRates = y)
                    m_Children.Add("ImportantNotice", Function(x) x.ImportantNotice, Sub(x, y) x.ImportantNotice = y)
                    m_Children.Add("PersonalInjuryProtection", Function(x) x.PersonalInjuryProtection, Sub(x, y) x.PersonalInjuryProtection = y)
                    m_Children.Add("AdverseUnderwritings", Function(x) x.AdverseUnderwritings, Sub(x, y) x.AdverseUnderwritings = y)
                    m_Children.Add("HypotheticalCoverages", Function(x) x.HypotheticalCoverages, Sub(x, y) x.HypotheticalCoverages = y)
                    m_Children.Add("PolicyUnderwritings", Function(x) x.PolicyUnderwritings, Sub(x, y) x.PolicyUnderwritings = y)
                    ' IRPM is used as it stands. Its key and its lambdas name the same member, the
                    ' same as for every other entry.
                    m_Children.Add("IRPM", Function(x) x.IRPM, Sub(x, y) x.IRPM = y)
                    m_Children.Add("MultipleCarriers", Function(x) x.MultipleCarriers, Sub(x, y) x.MultipleCarriers = y)
                    m_Children.Add("PolicyDocuments", Function(x) x.PolicyDocuments, Sub(x, y) x.PolicyDocuments = y)
                    m_Children.Add("UnderwritingExceptions", Function(x) x.UnderwritingExceptions, Sub(x, y) x.UnderwritingExceptions = y)
                    m_Children.Add("OptionalCoverages", Function(x) x.OptionalCoverages, Sub(x, y) x.OptionalCoverages = y)
                    m_Children.Add("APlusResults", Function(x) x.APlusResults, Sub(x, y) x.APlusResults = y)
                    m_Children.Add("UnderwriterReview", Function(x) x.UnderwriterReview, Sub(x, y) x.UnderwriterReview = y)
                    m_Children.Add("FarmIncidentalLimitCoverages", Function(x) x.FarmIncidentalLimitCoverages, Sub(x, y) x.FarmIncidentalLimitCoverages = y)
                    m_Children.Add("ScheduledPersonalProperty", Function(x) x.ScheduledPersonalProperty, Sub(x, y) x.ScheduledPersonalProperty = y)
                    m_Children.Add("UnscheduledPersonalProperty", Function(x) x.UnscheduledPersonalProperty, Sub(x, y) x.UnscheduledPersonalProperty = y)
                    m_Children.Add("PersonalInlandMarine", Function(x) x.PersonalInlandMarine, Sub(x, y) x.PersonalInlandMarine = y)
                    ' CoveragesIM is registered as a separate key from Coverages, so the two are
                    ' read and replaced independently through the registry.
                    m_Children.Add("CoveragesIM", Function(x) x.CoveragesIM, Sub(x, y) x.CoveragesIM = y)
                    m_Children.Add("TaxAddress", Function(x) x.TaxAddress, Sub(x, y) x.TaxAddress = y)
                    m_Children.Add("ValidateAddresses", Function(x) x.ValidateAddresses, Sub(x, y) x.ValidateAddresses = y)
                    m_Children.Add("PolicyDetailFees", Function(x) x.PolicyDetailFees, Sub(x, y) x.PolicyDetailFees = y)
                    m_Children.Add("AgentName", Function(x) x.AgentName, Sub(x, y) x.AgentName = y)
                    m_Children.Add("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
                    m_Children.Add("PersonalUmbrella", Function(x) x.PersonalUmbrella, Sub(x, y) x.PersonalUmbrella = y)
                    m_Children.Add("UnderlyingPolicyNumbers", Function(x) x.UnderlyingPolicyNumbers, Sub(x, y) x.UnderlyingPolicyNumbers = y)
                    m_Children.Add("ProfessionalLiabilities", Function(x) x.ProfessionalLiabilities, Sub(x, y) x.ProfessionalLiabilities = y)
                    ' ClassCodes, ClassificationCodes and GLClassifications are three separate
                    ' keys, each bound to a different property.
                    m_Children.Add("ClassCodes", Function(x) x.ClassCodes, Sub(x, y) x.ClassCodes = y)
                    m_Children.Add("PolicyInfos", Function(x) x.PolicyInfos, Sub(x, y) x.PolicyInfos = y)
                    m_Children.Add("PersonalLiabilities", Function(x) x.PersonalLiabilities, Sub(x, y) x.PersonalLiabilities = y)
                    m_Children.Add("ExcessLimits", Function(x) x.ExcessLimits, Sub(x, y) x.ExcessLimits = y)
                    m_Children.Add("ExperienceRatings", Function(x) x.ExperienceRatings, Sub(x, y) x.ExperienceRatings = y)
                    m_Children.Add("ScheduledRatings", Function(x) x.ScheduledRatings, Sub(x, y) x.ScheduledRatings = y)
                    m_Children.Add("PolicyModifications", Function(x) x.PolicyModifications, Sub(x, y) x.PolicyModifications = y)
                    m_Children.Add("OtherPolicy", Function(x) x.OtherPolicy, Sub(x, y) x.OtherPolicy = y)
                    m_Children.Add("TieringInformation", Function(x) x.TieringInformation, Sub(x, y) x.TieringInformation = y)
                    m_Children.Add("RenewalOffers", Function(x) x.RenewalOffers, Sub(x, y) x.RenewalOffers = y)
                    m_Children.Add("InclusionsExclusions", Function(x) x.InclusionsExclusions, Sub(x, y) x.InclusionsExclusions = y)
                    m_Children.Add("AutoSymbolDescriptions", Function(x) x.AutoSymbolDescriptions, Sub(x, y) x.AutoSymbolDescriptions = y)
                    m_Children.Add("CommissionContribution", Function(x) x.CommissionContribution, Sub(x, y) x.CommissionContribution = y)
                    m_Children.Add("AutoSymbols", Function(x) x.AutoSymbols, Sub(x, y) x.AutoSymbols = y)
                    m_Children.Add("ThirdPartyDesignees", Function(x) x.ThirdPartyDesignees, Sub(x, y) x.ThirdPartyDesignees = y)
                    m_Children.Add("ProblemPolicyAccounts", Function(x) x.ProblemPolicyAccounts, Sub(x, y) x.ProblemPolicyAccounts = y)
                    m_Children.Add("PolicyImageAgentReview", Function(x) x.PolicyImageAgentReview, Sub(x, y) x.PolicyImageAgentReview = y)
                    m_Children.Add("LossRatios", Function(x) x.LossRatios, Sub(x, y) x.LossRatios = y)
                    m_Children.Add("StudentsAwayAtSchool", Function(x) x.StudentsAwayAtSchool, Sub(x, y) x.StudentsAwayAtSchool = y)
                    m_Children.Add("OtherInsurance", Function(x) x.OtherInsurance, Sub(x, y) x.OtherInsurance = y)
                    m_Children.Add("RequiredDocuments", Function(x) x.RequiredDocuments, Sub(x, y) x.RequiredDocuments = y)
                    m_Children.Add("Breakouts", Function(x) x.Breakouts, Sub(x, y) x.Breakouts = y)
                    m_Children.Add("AdditionalInterestListLinks", Function(x) x.AdditionalInterestListLinks, Sub(x, y) x.AdditionalInterestListLinks = y)
                    m_Children.Add("PolicyPromos", Function(x) x.PolicyPromos, Sub(x, y) x.PolicyPromos = y)
                    m_Children.Add("PilotHistory", Function(x) x.PilotHistory, Sub(x, y) x.PilotHistory = y)
                    ' Conditions is the 80th and last entry added in this block. A new child
                    ' property must get its own Add line inside this If block to be reachable by
                    ' name, since entries are only added while the registry is first being built.
                    m_Children.Add("Conditions", Function(x) x.Conditions, Sub(x, y) x.Conditions = y)
                End If
                ' Returns the registry whether it was just built or already cached. Repeated reads
                ' of Children therefore return the same Children object.
                Return m_Children
            End Get
        End Property

#End Region

    End Class
End Namespace
