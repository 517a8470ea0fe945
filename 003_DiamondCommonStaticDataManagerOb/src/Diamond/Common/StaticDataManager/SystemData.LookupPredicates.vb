' Filter objects for static system data records. Each nested class holds its search values in
' public fields, and its Matches method, or one of the three SearchType variants, tests one record
' against them and returns True or False. A caller sets the fields first and then calls the method
' once per record, so the object's fields are the only link between those two steps. Most filters
' compare one integer id; others add date windows, exclusion or Active flags, a nested SearchType
' record, or trimmed, lower-cased text tests. A field that is never set keeps its default (0,
' Nothing, False or DateTime.MinValue) and is compared like any other value, except the category
' filter in SearchTypeBySearchCategory.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Enums.Searching

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class SystemData
        Inherits DataObjectBase

        Partial Friend NotInheritable Class RatingVersionByVersionIdAndDate

            ''' <summary>
            ''' If several versions with this id are not excluded and have ranges that cover
            ''' EffectiveDate, all of them pass; the filter does not choose between them.
            ''' </summary>
            Public VersionId As Int32
            Public EffectiveDate As DateTime

            ''' <summary>
            ''' A rating version passes only if its id matches, it is not excluded from new
            ''' business, and EffectiveDate falls inside its start and end dates. Both ends are inclusive and
            ''' only the date parts are compared, so a version whose EndDate is a given day still
            ''' matches an EffectiveDate of 23:59 on that day.
            ''' </summary>
            Friend Function Matches(ByVal i As Objects.SystemData.RatingVersion) As Boolean
                ' An excluded version fails even when its dates cover EffectiveDate, so a lookup
                ' can return nothing although a row with covering dates exists.
                Return i.VersionId = VersionId AndAlso _
                       Not i.ExcludeFromNewBusiness AndAlso _
                       i.StartDate.Date <= EffectiveDate.Date AndAlso _
                       i.EndDate.Date >= EffectiveDate.Date
            End Function


        End Class

        ''' <summary>
        ''' Left at its default of 0, this field lets only a recipient type whose id is 0 pass.
        ''' </summary>
        Friend NotInheritable Class RecipientTypeById

            Public RecipientTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RecipientType) As Boolean
                Return x.RecipientTypeId = RecipientTypeId
            End Function

        End Class

        ''' <summary>
        ''' Several link rows can share one form version id, and every one of them passes, so a
        ''' single filter can select many links.
        ''' </summary>
        Friend NotInheritable Class RecipientTypeFormVersionLinkByFormVersionId

            Public FormVersionId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RecipientTypeFormVersionLink) As Boolean
                Return x.FormVersionId = FormVersionId
            End Function

        End Class

        ''' <summary>
        ''' Selects recoupment records by their own id; RecoupmentTypeById below works on the type
        ''' records instead.
        ''' </summary>
        Friend NotInheritable Class RecoupmentById

            Public RecoupmentId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.Recoupment) As Boolean
                Return x.RecoupmentId = RecoupmentId
            End Function

        End Class

        Friend NotInheritable Class RecoupmentTypeById

            Public RecoupmentTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RecoupmentType) As Boolean
                Return x.RecoupmentTypeId = RecoupmentTypeId
            End Function

        End Class

        Friend NotInheritable Class ReinstatementRuleById

            Public ReinstatementRulesId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinstatementRule) As Boolean
                Return x.ReinstatementRulesId = ReinstatementRulesId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceASLById

            Public ReinsuranceASLId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceASL) As Boolean
                Return x.ReinsuranceASLId = ReinsuranceASLId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceCompanyTypeById

            Public ReinsuranceCompanyTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceCompanyType) As Boolean
                Return x.ReinsuranceCompanyTypeId = ReinsuranceCompanyTypeId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceParameterTypeById

            Public ReinsuranceParameterTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceParameterType) As Boolean
                Return x.ReinsuranceParameterTypeId = ReinsuranceParameterTypeId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceStatusById

            Public ReinsuranceStatusTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceStatus) As Boolean
                Return x.ReinsuranceStatusTypeId = ReinsuranceStatusTypeId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceTerminationMethodById

            Public ReinsuranceTerminationMethodTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceTerminationMethod) As Boolean
                Return x.ReinsuranceTerminationMethodTypeId = ReinsuranceTerminationMethodTypeId
            End Function

        End Class

        Friend NotInheritable Class ReinsuranceTypeById

            Public ReinsuranceTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReinsuranceType) As Boolean
                Return x.ReinsuranceTypeId = ReinsuranceTypeId
            End Function

        End Class

        Friend NotInheritable Class RelationshipTypeById

            Public RelationshipTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RelationshipType) As Boolean
                Return x.RelationshipTypeId = RelationshipTypeId
            End Function

        End Class

        ''' <summary>
        ''' Unlike ReportById, this can pass many reports: every report whose ParentReportLevelId
        ''' equals the field.
        ''' </summary>
        Friend NotInheritable Class ReportByParentReportLevelId

            Public ParentReportLevelId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.Report) As Boolean
                Return x.ParentReportLevelId = ParentReportLevelId
            End Function

        End Class

        ''' <summary>
        ''' Selects by the report's own id, not by the parent level that ReportByParentReportLevelId
        ''' uses.
        ''' </summary>
        Friend NotInheritable Class ReportById

            Public ReportId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.Report) As Boolean
                Return x.ReportId = ReportId
            End Function

        End Class

        Friend NotInheritable Class ReportingMediumTypeById

            Public ReportingMediumTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReportingMediumType) As Boolean
                Return x.ReportingMediumTypeId = ReportingMediumTypeId
            End Function

        End Class

        ''' <summary>
        ''' Passes exactly the same records as ReportingMediumTypeById, because both compare
        ''' ReportingMediumTypeId and nothing else.
        ''' </summary>
        Friend NotInheritable Class ReportingMediumTypeByIdCopy

            Public ReportingMediumTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReportingMediumType) As Boolean

                Return x.ReportingMediumTypeId = ReportingMediumTypeId
            End Function

        End Class

        Friend NotInheritable Class ReportLevelById

            ''' <summary>
            ''' Int32 and Integer name the same type in VB, so this field behaves like the Integer
            ''' id fields of the other filters.
            ''' </summary>
            Public ReportLevelId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.ReportLevel) As Boolean
                Return x.ReportLevelId = ReportLevelId
            End Function

        End Class

        Friend NotInheritable Class ReprintLocationById

            Public ReprintLocationId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ReprintLocation) As Boolean
                Return x.ReprintLocationId = ReprintLocationId
            End Function

        End Class

        Friend NotInheritable Class RequiredDocumentTypeById

            Public RequiredDocumentTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RequiredDocumentType) As Boolean
                Return x.RequiredDocumentTypeId = RequiredDocumentTypeId
            End Function

        End Class

        Friend NotInheritable Class RestrictedPolicyTypeById

            Public RestrictedPolicyTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RestrictedPolicyType) As Boolean
                Return x.RestrictedPolicyTypeId = RestrictedPolicyTypeId
            End Function

        End Class

        Friend NotInheritable Class RiskGradeDefinitionTypeById

            Public RiskGradeDefinitionTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RiskGradeDefinitionType) As Boolean
                Return x.RiskGradeDefinitionTypeId = RiskGradeDefinitionTypeId
            End Function

        End Class

        ''' <summary>
        ''' Selects the risk grade lookup record itself; the two link filters that follow select
        ''' rows of its NAICS link records.
        ''' </summary>
        Friend NotInheritable Class RiskGradeLookupById

            Public RiskGradeLookupId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RiskGradeLookup) As Boolean
                Return x.RiskGradeLookupId = RiskGradeLookupId
            End Function

        End Class

        ''' <summary>
        ''' Passes every link row of one risk grade lookup, whatever NAICS type each row points to.
        ''' </summary>
        Friend NotInheritable Class RiskGradeLookupNAICSTypeLinkByRiskGradeLookupId

            Public RiskGradeLookupId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.RiskGradeLookupNAICSTypeLink) As Boolean
                Return x.RiskGradeLookupId = RiskGradeLookupId
            End Function

        End Class

        ''' <summary>
        ''' Works on the same link records from the other end: it passes every link whose
        ''' NAICSTypeId matches, whichever risk grade lookup owns it.
        ''' </summary>
        Friend NotInheritable Class RiskGradeLookupNAICSTypeLinkByNAICSTypeId

            Public NAICSTypeId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.RiskGradeLookupNAICSTypeLink) As Boolean
                Return x.NAICSTypeId = NAICSTypeId
            End Function

        End Class

        Friend NotInheritable Class RoundToById

            Public RoundToId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.RoundTo) As Boolean
                Return x.RoundToId = RoundToId
            End Function

        End Class

        Friend NotInheritable Class SAQStatusTypeById

            Public SaqStatusTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.SAQStatusType) As Boolean
                Return x.SaqStatusTypeId = SaqStatusTypeId
            End Function

        End Class

        ''' <summary>
        ''' Gives three predicates over the same fields, from strictest to loosest.
        ''' MatchesUserCategoryAndOverride uses all three fields, MatchesNoUserCategoryAndOverride
        ''' fixes the row's user category at 0, and MatchesNoUserCategoryNoOverride also fixes the
        ''' row's override flag at False.
        ''' </summary>
        Friend NotInheritable Class SearchTypeByKeys

            ''' <summary>
            ''' All three predicates require this id, so none of them lets a row with another
            ''' SearchTypeId pass.
            ''' </summary>
            Public SearchTypeId As Int32
            ''' <summary>
            ''' Only MatchesUserCategoryAndOverride reads this field; the other two predicates
            ''' ignore it.
            ''' </summary>
            Public UserCategoryId As Int32
            ''' <summary>
            ''' The first two predicates read this field; MatchesNoUserCategoryNoOverride requires
            ''' False on the row, whatever this field holds.
            ''' </summary>
            Public IsOverride As Boolean

            ''' <summary>
            ''' Example: with fields 5, 3 and True, only a row holding 5, 3 and True passes. A row
            ''' holding 5, 0 and True fails here but passes MatchesNoUserCategoryAndOverride.
            ''' </summary>
            Friend Function MatchesUserCategoryAndOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId = SearchTypeId AndAlso x.UserCategoryId = UserCategoryId AndAlso x.IsOverride = IsOverride
            End Function

            ''' <summary>
            ''' Same as MatchesUserCategoryAndOverride but ignores the UserCategoryId field and accepts only rows whose UserCategoryId is 0. The
            ''' override flag must still equal IsOverride.
            ''' </summary>
            Friend Function MatchesNoUserCategoryAndOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId = SearchTypeId AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = IsOverride
            End Function

            ''' <summary>
            ''' Ignores both the UserCategoryId and IsOverride fields and accepts only rows with UserCategoryId 0 that are not
            ''' overrides.
            ''' </summary>
            Friend Function MatchesNoUserCategoryNoOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                ' Example: fields 5, 3 and True still pass a row holding 5, 0 and False, because
                ' this predicate ignores both the UserCategoryId and IsOverride fields.
                Return x.SearchTypeId = SearchTypeId AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = False
            End Function
        End Class

        ''' <summary>
        ''' Uses the same three-tier scheme as SearchTypeByKeys, but it filters by category instead
        ''' of by one SearchTypeId, so each predicate can pass many search types.
        ''' </summary>
        Friend NotInheritable Class SearchTypeBySearchCategory

            ''' <summary>
            ''' For an enum, Nothing is the zero value, so leaving SearchCategoryTypeId at its default turns the
            ''' category filter off and every category passes.
            ''' </summary>
            Public SearchCategoryTypeId As CategoryType
            ''' <summary>
            ''' Only MatchesUserCategoryAndOverride reads this field.
            ''' </summary>
            Public UserCategoryId As Int32
            ''' <summary>
            ''' MatchesNoUserCategoryNoOverride ignores this field and requires a row that is not an
            ''' override.
            ''' </summary>
            Public IsOverride As Boolean

            ''' <summary>
            ''' Rows with a SearchTypeId of zero or less never pass. The user category and override
            ''' flag must equal UserCategoryId and IsOverride.
            ''' </summary>
            Friend Function MatchesUserCategoryAndOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                ' The parentheses make the category test a single term. Without them, AndAlso
                ' binds tighter than OrElse, and a row could pass on the category alone while
                ' skipping the user category and override tests.
                Return x.SearchTypeId > 0 AndAlso (SearchCategoryTypeId = Nothing OrElse x.SearchCategoryTypeId = SearchCategoryTypeId) AndAlso x.UserCategoryId = UserCategoryId AndAlso x.IsOverride = IsOverride
            End Function

            ''' <summary>
            ''' Like MatchesUserCategoryAndOverride, but accepts only rows with UserCategoryId 0, whatever the UserCategoryId field holds.
            ''' </summary>
            Friend Function MatchesNoUserCategoryAndOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                ' Example: with category 2, UserCategoryId 7 and IsOverride False, a row with
                ' SearchTypeId 4, category 2, user category 0 and override False passes. The same
                ' row with user category 7 fails.
                Return x.SearchTypeId > 0 AndAlso (SearchCategoryTypeId = Nothing OrElse x.SearchCategoryTypeId = SearchCategoryTypeId) AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = IsOverride
            End Function

            ''' <summary>
            ''' Like MatchesNoUserCategoryAndOverride, but also accepts only rows that are not overrides, whatever IsOverride holds.
            ''' </summary>
            Friend Function MatchesNoUserCategoryNoOverride(ByVal x As Objects.SystemData.SearchType) As Boolean
                ' With SearchCategoryTypeId left at its default, this passes every row that has a
                ' positive SearchTypeId, user category 0 and no override.
                Return x.SearchTypeId > 0 AndAlso (SearchCategoryTypeId = Nothing OrElse x.SearchCategoryTypeId = SearchCategoryTypeId) AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = False
            End Function
        End Class

        Friend NotInheritable Class SearchTypeFieldConfigurationByKeys

            Public SearchTypeId As Int32
            Public UserCategoryId As Int32
            Public IsOverride As Boolean

            ''' <summary>
            ''' Matches field configurations on the same three keys that SearchTypeByKeys.MatchesUserCategoryAndOverride uses for search types.
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                Return x.SearchTypeId = SearchTypeId AndAlso x.UserCategoryId = UserCategoryId AndAlso x.IsOverride = IsOverride
            End Function
        End Class

        ''' <summary>
        ''' Holds a whole SearchType record, and Matches reads that record's three keys on each call
        ''' instead of keeping its own copies.
        ''' </summary>
        Friend NotInheritable Class SearchTypeFieldConfigurationBySearchType

            Public SearchType As Objects.SystemData.SearchType

            ''' <summary>
            ''' Takes the three keys from the search type in SearchType, so it must be set before this
            ''' runs or reading it throws NullReferenceException.
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                ' Example: for a search type with keys 5, 3 and True, every field configuration
                ' row holding 5, 3 and True passes, whatever its field number. The next class
                ' narrows this to one field.
                Return x.SearchTypeId = SearchType.SearchTypeId AndAlso x.UserCategoryId = SearchType.UserCategoryId AndAlso x.IsOverride = SearchType.IsOverride
            End Function
        End Class

        Friend NotInheritable Class SearchTypeFieldConfigurationBySearchTypeAndFieldNum

            Public SearchType As Objects.SystemData.SearchType
            ''' <summary>
            ''' Compared with each row's SearchTypeFieldNum; left at the default 0, it passes only
            ''' rows for field number 0.
            ''' </summary>
            Public SearchTypeFieldNum As Int32

            ''' <summary>
            ''' Narrows SearchTypeFieldConfigurationBySearchType's match to one field number. SearchType must be set, as there.
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                Return x.SearchTypeId = SearchType.SearchTypeId AndAlso x.UserCategoryId = SearchType.UserCategoryId AndAlso x.IsOverride = SearchType.IsOverride AndAlso x.SearchTypeFieldNum = SearchTypeFieldNum
            End Function
        End Class

        Friend NotInheritable Class SequenceResetTypeById

            Public SequenceResetTypeId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.SequenceResetType) As Boolean
                Return x.SequenceResetTypeId = SequenceResetTypeId
            End Function
        End Class

        Friend NotInheritable Class SexById

            Public SexId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.Sex) As Boolean
                Return x.SexId = SexId
            End Function
        End Class

        Friend NotInheritable Class SexCategoryById

            Public SexCategoryId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.SexCategory) As Boolean
                Return x.SexCategoryId = SexCategoryId
            End Function

        End Class

        Friend NotInheritable Class ShellVersionByDateRange

            ''' <summary>
            ''' Upper bound for the version's own StartDate: a version passes only if it starts at
            ''' or before this moment.
            ''' </summary>
            Public StartDate As Date
            ''' <summary>
            ''' Lower bound for the version's own EndDate: a version passes only if it ends at or
            ''' after this moment.
            ''' </summary>
            Public EndDate As Date

            ''' <summary>
            ''' StartDate and EndDate are separate bounds. With both set to one date, a version passes if that
            ''' date lies inside its range. If StartDate is the earliest date and EndDate the latest, the
            ''' version must cover the whole span. Unlike RatingVersionByVersionIdAndDate, the full DateTime is compared, so time
            ''' of day counts. For example, an EndDate at midnight fails an EndDate of noon on the same
            ''' day.
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.ShellVersion) As Boolean
                ' If StartDate is later than EndDate, the test only needs the version to start by
                ' StartDate and end by EndDate. So a version running from day 10 to day 20 passes
                ' StartDate day 25 with EndDate day 5, although it covers neither day.
                Return x.StartDate <= StartDate AndAlso x.EndDate >= EndDate
            End Function

        End Class

        Friend NotInheritable Class ShellVersionByVersionId

            Public VersionId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.ShellVersion) As Boolean
                Return x.VersionId = VersionId
            End Function

        End Class

        Friend NotInheritable Class SICTypeById

            Public SICTypeId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.SICType) As Boolean
                Return x.SICTypeId = SICTypeId
            End Function

        End Class

        Friend NotInheritable Class SICTypeByCodePrefix

            Public CodePrefix As String

            ''' <summary>
            ''' Example: a CodePrefix of " 15 " becomes "15". It passes a Code of "1521 " but not
            ''' one of "2150".
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Case-insensitive prefix match after trimming both sides. A null Code or a null
                ' CodePrefix throws. A CodePrefix that is empty after trimming matches every record, because
                ' StartsWith of an empty string is always true.
                Return x.Code.Trim.ToLowerInvariant.StartsWith(CodePrefix.Trim.ToLowerInvariant)
            End Function

        End Class

        Friend NotInheritable Class SICTypeByDescriptionPrefix

            Public DescriptionPrefix As String

            ''' <summary>
            ''' Example: a DescriptionPrefix of " AB" becomes "ab". It passes a Description of "Abc"
            ''' but not one of "cab".
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Same prefix rules as SICTypeByCodePrefix, applied to Description.
                Return x.Description.Trim.ToLowerInvariant.StartsWith(DescriptionPrefix.Trim.ToLowerInvariant)
            End Function

        End Class

        Friend NotInheritable Class SICTypeByDescriptionSubstring

            ''' <summary>
            ''' Trimmed and lowered again on each call to Matches, that is once for every record
            ''' tested.
            ''' </summary>
            Public DescriptionSubstring As String

            ''' <summary>
            ''' Example: " b " becomes "b" and passes both "ABC" and "cab", because Contains looks
            ''' anywhere in the lowered text and not just at its start.
            ''' </summary>
            Friend Function Matches(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Substring match rather than prefix match. Like SICTypeByCodePrefix, a CodePrefix-style blank search
                ' value (here DescriptionSubstring) matches every record, and a null Description throws.
                Return x.Description.Trim.ToLowerInvariant.Contains(DescriptionSubstring.Trim.ToLowerInvariant)
            End Function

        End Class

        ''' <summary>
        ''' Passes every state of the country, so it can select many rows, unlike StateById.
        ''' </summary>
        Friend NotInheritable Class StateByCountryId

            Public CountryId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.State) As Boolean
                Return x.CountryId = CountryId
            End Function

        End Class

        ''' <summary>
        ''' Ignores the country, so if two countries share a StateId, both rows pass.
        ''' StateByCountryIdAndStateId narrows the match to one country.
        ''' </summary>
        Friend NotInheritable Class StateById

            Public StateId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.State) As Boolean
                Return x.StateId = StateId
            End Function

        End Class

        Friend NotInheritable Class StateByCountryIdAndStateId

            Public CountryId As Integer
            Public StateId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.State) As Boolean
                Return x.CountryId = CountryId AndAlso x.StateId = StateId
            End Function

        End Class

        Friend NotInheritable Class StateByCountryIdAndState

            Public CountryId As Int32
            ''' <summary>
            ''' Compared with the record's State as a whole value, without the Trim used by the SIC
            ''' text filters, so a leading or trailing space makes the values differ.
            ''' </summary>
            Public State As String

            Friend Function Matches(ByVal x As Objects.SystemData.State) As Boolean
                ' VB string = treats Nothing and an empty string as equal, so a null State matches
                ' rows whose State is empty.
                Return x.CountryId = CountryId AndAlso x.State = State
            End Function

        End Class

        ''' <summary>
        ''' Passes the same records as StateById, because it compares StateId alone.
        ''' </summary>
        Friend NotInheritable Class StateByIdCopy

            Public StateId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.State) As Boolean
                Return x.StateId = StateId
            End Function

        End Class

        Friend NotInheritable Class StaticDataConfigurationTypeExclusionVersionByCompanyStateLobIdAndDate

            Public CompanyStateLobId As Int32
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersion) As Boolean
                ' Both window ends are inclusive and the time of day counts. For example, a row
                ' whose ConfigurationEndDate is midnight at the start of day 20 fails an
                ' EffectiveDate of noon on day 20.
                Return x.CompanyStateLobId = CompanyStateLobId AndAlso x.ConfigurationStartDate <= EffectiveDate AndAlso x.ConfigurationEndDate >= EffectiveDate
            End Function

        End Class

        Friend NotInheritable Class StaticDataConfigurationTypeExclusionVersionByTypeLevelCompanyStateLobIdAndDate

            Public StaticDataConfigurationTypeId As Int32
            Public StaticDataConfigurationLevelId As Int32
            Public CompanyStateLobId As Int32
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersion) As Boolean
                ' Adds the configuration type and level to StaticDataConfigurationTypeExclusionVersionByCompanyStateLobIdAndDate's match. The date rule is the same:
                ' inclusive, with time counted.
                Return x.StaticDataConfigurationTypeId = StaticDataConfigurationTypeId AndAlso x.StaticDataConfigurationLevelId = StaticDataConfigurationLevelId AndAlso x.CompanyStateLobId = CompanyStateLobId AndAlso x.ConfigurationStartDate <= EffectiveDate AndAlso x.ConfigurationEndDate >= EffectiveDate
            End Function

        End Class

        ''' <summary>
        ''' Passes every detail row whose StaticDataConfigurationTypeExclusionVersionId equals the
        ''' field, so one value can select many rows.
        ''' </summary>
        Friend NotInheritable Class StaticDataConfigurationTypeExclusionVersionDetailByExclusionVersionId

            Public StaticDataConfigurationTypeExclusionVersionId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersionDetail) As Boolean
                Return x.StaticDataConfigurationTypeExclusionVersionId = StaticDataConfigurationTypeExclusionVersionId
            End Function

        End Class

        Friend NotInheritable Class SuffixById

            Public SuffixId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.Suffix) As Boolean
                Return x.SuffixId = SuffixId
            End Function
        End Class

        Friend NotInheritable Class TaxCodeAddressMatchTypeById

            Public TaxCodeAddressMatchTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeAddressMatchType) As Boolean
                Return x.TaxCodeAddressMatchTypeId = TaxCodeAddressMatchTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxCodeCountyFIPSByCode

            ''' <summary>
            ''' Selects by the code value on the record, not by a separate record id.
            ''' </summary>
            Public TaxCodeCountyFIPSCode As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeCountyFIPS) As Boolean
                Return x.TaxCodeCountyFIPSCode = TaxCodeCountyFIPSCode
            End Function
        End Class

        Friend NotInheritable Class TaxCodeKYFootnoteTypeById

            Public TaxCodeKYFootnoteTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeKYFootnoteType) As Boolean
                Return x.TaxCodeKYFootnoteTypeId = TaxCodeKYFootnoteTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxCodeKYFootnoteTypeByCode

            ''' <summary>
            ''' Compared with VB string =, so Nothing in this field also passes a row whose
            ''' FootnoteCode is an empty string.
            ''' </summary>
            Public FootnoteCode As String

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeKYFootnoteType) As Boolean
                Return x.FootnoteCode = FootnoteCode
            End Function
        End Class

        Friend NotInheritable Class TaxCodeKYProductTypeById

            Public TaxCodeKYProductTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeKYProductType) As Boolean
                Return x.TaxCodeKYProductTypeId = TaxCodeKYProductTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxCodeKYTypeById

            Public TaxCodeKYTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeKYType) As Boolean
                Return x.TaxCodeKYTypeId = TaxCodeKYTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxCodeStreetNumberTypeById

            Public TaxCodeStreetNumberTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxCodeStreetNumberType) As Boolean
                Return x.TaxCodeStreetNumberTypeId = TaxCodeStreetNumberTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxMunicipalityTypeById

            Public TaxMunicipalityId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxMunicipalityType) As Boolean
                Return x.TaxMunicipalityId = TaxMunicipalityId
            End Function
        End Class

        Friend NotInheritable Class TaxRateCoverageTypeById

            Public TaxRateCoverageTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxRateCoverageType) As Boolean
                Return x.TaxRateCoverageTypeId = TaxRateCoverageTypeId
            End Function
        End Class

        ''' <summary>
        ''' Passes every tax type of the country; TaxTypeByCountryIdAndTaxTypeId narrows the match
        ''' to a single id.
        ''' </summary>
        Friend NotInheritable Class TaxTypeByCountryId

            Public CountryId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxType) As Boolean
                Return x.CountryId = CountryId
            End Function
        End Class

        Friend NotInheritable Class TaxTypeById

            Public TaxTypeId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.TaxType) As Boolean
                Return x.TaxTypeId = TaxTypeId
            End Function
        End Class

        Friend NotInheritable Class TaxTypeByCountryIdAndTaxTypeId

            Public CountryId As Integer
            Public TaxTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TaxType) As Boolean
                Return x.CountryId = CountryId AndAlso x.TaxTypeId = TaxTypeId
            End Function
        End Class

        Friend NotInheritable Class TemporaryDisabilityBenefitExtinguishmentCodeById

            Public TemporaryDisabilityBenefitExtinguishmentCodeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.TemporaryDisabilityBenefitExtinguishmentCode) As Boolean
                Return x.TemporaryDisabilityBenefitExtinguishmentCodeId = TemporaryDisabilityBenefitExtinguishmentCodeId
            End Function
        End Class

        ''' <summary>
        ''' Passes configs whatever their Active flag holds; the next class adds that test.
        ''' </summary>
        Friend NotInheritable Class ThirdPartyInterfaceTypeConfigByTypeId

            Public ThirdPartyInterfaceTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfig) As Boolean
                Return x.ThirdPartyInterfaceTypeId = ThirdPartyInterfaceTypeId
            End Function
        End Class

        Friend NotInheritable Class ThirdPartyInterfaceTypeConfigByTypeIdAndActive

            Public ThirdPartyInterfaceTypeId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfig) As Boolean
                ' Unlike ThirdPartyInterfaceTypeConfigByTypeId, this skips configs that are not Active.
                Return x.ThirdPartyInterfaceTypeId = ThirdPartyInterfaceTypeId AndAlso x.Active
            End Function
        End Class

        Friend NotInheritable Class ThirdPartyInterfaceTypeConfigOptionByConfigId

            Public ThirdPartyInterfaceTypeConfigId As Integer

            Friend Function Matches(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfigOption) As Boolean
                Return x.ThirdPartyInterfaceTypeConfigId = ThirdPartyInterfaceTypeConfigId
            End Function
        End Class

        Friend NotInheritable Class ThirdPartyInterfaceTypeConfigOptionByConfigIdAndField

            Public ThirdPartyInterfaceTypeConfigId As Integer
            Public Field As String

            Friend Function Matches(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfigOption) As Boolean
                ' Example: ConfigId 4 with Field "A" passes only the options of config 4 whose
                ' Field is "A"; the config's other options fail.
                Return x.ThirdPartyInterfaceTypeConfigId = ThirdPartyInterfaceTypeConfigId AndAlso x.Field = Field
            End Function
        End Class

        Friend NotInheritable Class TierAdjustmentTypeByCompanyStateLobIdAndNewBusinessDate

            Public CompanyStateLobId As Int32
            ''' <summary>
            ''' Left at its default, DateTime.MinValue, this lets a row pass only if its
            ''' NewEffectiveDate is also DateTime.MinValue, because every NewExpirationDate is at
            ''' least that value.
            ''' </summary>
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                ' Both ends are inclusive, so a row whose NewExpirationDate equals EffectiveDate
                ' exactly still passes; the time of day is part of the comparison.
                Return x.CompanyStateLobId = CompanyStateLobId AndAlso x.NewEffectiveDate <= EffectiveDate AndAlso x.NewExpirationDate >= EffectiveDate
            End Function

        End Class

        Friend NotInheritable Class TierAdjustmentTypeByCompanyStateLobIdAndRenewalDate

            Public CompanyStateLobId As Int32
            ''' <summary>
            ''' Tested only against the renewal dates; the row's new-business dates play no part
            ''' here.
            ''' </summary>
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                ' Same as TierAdjustmentTypeByCompanyStateLobIdAndNewBusinessDate but uses the renewal window, so a tier adjustment valid for new
                ' business may not match here.
                Return x.CompanyStateLobId = CompanyStateLobId AndAlso x.RenewalEffectiveDate <= EffectiveDate AndAlso x.RenewalExpirationDate >= EffectiveDate
            End Function

        End Class

        Friend NotInheritable Class TierAdjustmentTypeById

            Public TierAdjustmentTypeId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                Return x.TierAdjustmentTypeId = TierAdjustmentTypeId
            End Function

        End Class

        Friend NotInheritable Class TierLevelByCompanyStateLobIdAndNewBusinessDate

            Public CompanyStateLobId As Int32
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.TierLevel) As Boolean
                ' New-business window for tier levels, with the same inclusive rule as TierAdjustmentTypeByCompanyStateLobIdAndNewBusinessDate.
                Return x.CompanyStateLobId = CompanyStateLobId AndAlso x.NewEffectiveDate <= EffectiveDate AndAlso x.NewExpirationDate >= EffectiveDate
            End Function
        End Class

        Friend NotInheritable Class TierLevelByCompanyStateLobIdAndRenewalDate

            Public CompanyStateLobId As Int32
            Public EffectiveDate As Date

            Friend Function Matches(ByVal x As Objects.SystemData.TierLevel) As Boolean
                ' Renewal window for tier levels, with the same inclusive rule as TierAdjustmentTypeByCompanyStateLobIdAndRenewalDate.
                Return x.CompanyStateLobId = CompanyStateLobId AndAlso x.RenewalEffectiveDate <= EffectiveDate AndAlso x.RenewalExpirationDate >= EffectiveDate
            End Function
        End Class

        Friend NotInheritable Class TierLevelById

            Public TierLevelId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.TierLevel) As Boolean
                Return x.TierLevelId = TierLevelId
            End Function
        End Class

        Friend NotInheritable Class TimeZoneByStandardName

            ''' <summary>
            ''' Matched as a whole value with no trimming, so spaces around a name make it fail
            ''' against a row without them.
            ''' </summary>
            Public StandardTimeZoneName As String

            Friend Function Matches(ByVal x As Objects.SystemData.TimeZone) As Boolean
                Return x.StandardTimeZoneName = StandardTimeZoneName
            End Function

        End Class

        Friend NotInheritable Class TimeZoneById

            Public TimeZoneId As Int32

            Friend Function Matches(ByVal x As Objects.SystemData.TimeZone) As Boolean
                Return x.TimeZoneId = TimeZoneId
            End Function

        End Class

        Partial Friend NotInheritable Class qm

            Public cjk As String

        End Class


    End Class
End Namespace
