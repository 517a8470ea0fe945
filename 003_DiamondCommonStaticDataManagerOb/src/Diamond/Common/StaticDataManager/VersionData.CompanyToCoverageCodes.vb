' Serves the version's cached reference lists, such as completion, computation method, condition,
' condo rental, construction, contact reason, conveyance, course and coverage basis types, mostly
' as a whole-collection property paired with a lookup of one entry by id through ItemByKey.
' Coverage codes carry the real logic. The two-argument CoverageCodes property is the single
' source that every other coverage-code member reads. It passes the stored list through
' Support.StaticDataConfigurationGetValues with the user category and system data, and in edit
' mode it also drops versions linked to the current user type. The other overloads then filter
' that result by exposure, grouping, version, list-view flag, obsolescence, master coverage or
' program-type exclusions, and the base-coverage helpers answer only when exactly one code
' matches.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.StaticDataManager.Objects.Geography
Imports Diamond.Common.StaticDataManager.Helpers
Imports Diamond.Common.StaticDataManager.Providers
Imports Diamond.Common.StaticDataManager.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Enums
Imports Newtonsoft.Json

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

        ''' <summary>
        ''' Searches CompanyTypes, which is held elsewhere in this partial class; the code below
        ''' treats a Nothing result from ItemByKey as meaning no entry matched.
        ''' </summary>
        Public ReadOnly Property CompanyType(ByVal companyTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CompanyType
            Get
                Return CompanyTypes.ItemByKey(Function(x) x.CompanyTypeId = companyTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Hands back the stored collection unfiltered; CompletionType below searches this same
        ''' collection, so both always see the same entries.
        ''' </summary>
        Public ReadOnly Property CompletionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CompletionType)
            Get
                Return m_CompletionTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on CompletionTypeId alone; the id is compared as an integer, so there is no case
        ''' or format handling to worry about.
        ''' </summary>
        Public ReadOnly Property CompletionType(ByVal completionTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CompletionType
            Get
                Return CompletionTypes.ItemByKey(Function(x) x.CompletionTypeId = completionTypeId)
            End Get
        End Property

        Public ReadOnly Property ComputationMethodTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ComputationMethodType)
            Get
                Return m_ComputationMethodTypes
            End Get
        End Property

        Public ReadOnly Property ComputationMethodType(ByVal computationMethodTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ComputationMethodType
            Get
                Return ComputationMethodTypes.ItemByKey(Function(x) x.ComputationMethodTypeId = computationMethodTypeId)
            End Get
        End Property

        Public ReadOnly Property ConditionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ConditionType)
            Get
                Return m_ConditionTypes
            End Get
        End Property

        Public ReadOnly Property ConditionType(ByVal conditionTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ConditionType
            Get
                Return ConditionTypes.ItemByKey(Function(x) x.ConditionTypeId = conditionTypeId)
            End Get
        End Property

        Public ReadOnly Property CondoRentalFrequencyTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentalFrequencyType)
            Get
                Return m_CondoRentalFrequencyTypes
            End Get
        End Property

        ''' <summary>
        ''' Looks up one condo rental frequency entry through the unfiltered collection above.
        ''' </summary>
        Public ReadOnly Property CondoRentalFrequencyType(ByVal condoRentalFrequencyTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentalFrequencyType
            Get
                Return CondoRentalFrequencyTypes.ItemByKey(Function(x) x.CondoRentalFrequencyTypeId = condoRentalFrequencyTypeId)
            End Get
        End Property

        Public ReadOnly Property CondoRentalManagedTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentalManagedType)
            Get
                Return m_CondoRentalManagedTypes
            End Get
        End Property

        Public ReadOnly Property CondoRentalManagedType(ByVal condoRentalManagedTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentalManagedType
            Get
                Return CondoRentalManagedTypes.ItemByKey(Function(x) x.CondoRentalManagedTypeId = condoRentalManagedTypeId)
            End Get
        End Property

        Public ReadOnly Property CondoRentedTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentedType)
            Get
                Return m_CondoRentedTypes
            End Get
        End Property

        ''' <summary>
        ''' Named CondoRented rather than after its type, but it looks up a CondoRentedType by
        ''' CondoRentedTypeId in the same way as its neighbours.
        ''' </summary>
        Public ReadOnly Property CondoRented(ByVal condoRentedTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CondoRentedType
            Get
                Return CondoRentedTypes.ItemByKey(Function(x) x.CondoRentedTypeId = condoRentedTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unlike most lists here, this one takes no optional parameter, so callers cannot pass a
        ''' mode flag to it.
        ''' </summary>
        Public ReadOnly Property ConsentToRateTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ConsentToRateType)
            Get
                Return m_ConsentToRateTypes
            End Get
        End Property

        Public ReadOnly Property ConsentToRateType(ByVal consentToRateTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ConsentToRateType
            Get
                Return ConsentToRateTypes.ItemByKey(Function(x) x.ConsentToRateTypeId = consentToRateTypeId)
            End Get
        End Property

        Public ReadOnly Property ConstructionStyleTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ConstructionStyleType)
            Get
                Return m_ConstructionStyleTypes
            End Get
        End Property

        ''' <summary>
        ''' The lower-case parameter name is only a spelling difference; VB is case-insensitive, so
        ''' it binds the same way as the other lookups.
        ''' </summary>
        Public ReadOnly Property ConstructionStyleType(ByVal constructionstyletypeid As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ConstructionStyleType
            Get
                Return ConstructionStyleTypes.ItemByKey(Function(x) x.ConstructionStyleTypeId = constructionstyletypeid)
            End Get
        End Property

        Public ReadOnly Property ConstructionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ConstructionType)
            Get
                Return m_ConstructionTypes
            End Get
        End Property

        Public ReadOnly Property ConstructionType(ByVal constructionTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ConstructionType
            Get
                Return ConstructionTypes.ItemByKey(Function(x) x.ConstructionTypeId = constructionTypeId)
            End Get
        End Property

        Public ReadOnly Property ContactReasonTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ContactReasonType)
            Get
                Return m_ContactReasonTypes
            End Get
        End Property

        Public ReadOnly Property ContactReasonType(ByVal contactReasonTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ContactReasonType
            Get
                Return ContactReasonTypes.ItemByKey(Function(x) x.ContactReasonTypeId = contactReasonTypeId)
            End Get
        End Property

        Public ReadOnly Property ConveyanceTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.ConveyanceType)
            Get
                Return m_ConveyanceTypes
            End Get
        End Property

        ''' <summary>
        ''' Inside the lambda the bare ConveyanceTypeId is this parameter, while x.ConveyanceTypeId
        ''' is the entry's own field; renaming the parameter would not change the match.
        ''' </summary>
        Public ReadOnly Property ConveyanceType(ByVal ConveyanceTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.ConveyanceType
            Get
                Return ConveyanceTypes.ItemByKey(Function(x) x.ConveyanceTypeId = ConveyanceTypeId)
            End Get
        End Property

        Public ReadOnly Property CoordinationOfBenefitsTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoordinationOfBenefitsType)
            Get
                Return m_CoordinationOfBenefitsTypes
            End Get
        End Property

        ''' <summary>
        ''' Same naming pattern as the conveyance lookup: the unqualified name is the parameter and
        ''' the qualified one is the stored entry's id.
        ''' </summary>
        Public ReadOnly Property CoordinationOfBenefitsType(ByVal CoordinationOfBenefitsTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CoordinationOfBenefitsType
            Get
                Return CoordinationOfBenefitsTypes.ItemByKey(Function(x) x.CoordinationOfBenefitsTypeId = CoordinationOfBenefitsTypeId)
            End Get
        End Property

        Public ReadOnly Property CourseTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CourseType)
            Get
                Return m_CourseTypes
            End Get
        End Property

        Public ReadOnly Property CourseType(ByVal courseTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CourseType
            Get
                Return CourseTypes.ItemByKey(Function(x) x.CourseTypeId = courseTypeId)
            End Get
        End Property

        Public ReadOnly Property CoverageBasisTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageBasisType)
            Get
                Return m_CoverageBasisTypes
            End Get
        End Property

        Public ReadOnly Property CoverageBasisType(ByVal coverageBasisTypeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageBasisType
            Get
                Return CoverageBasisTypes.ItemByKey(Function(x) x.CoverageBasisTypeId = coverageBasisTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Links coverage code versions to user types. The edit-mode branch of CoverageCodes hides
        ''' any code version that has a link to the current user type.
        ''' </summary>
        Public ReadOnly Property CoverageCodeVersionUserType(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCodeVersionUserType)
            Get
                Return m_CoverageCodeVersionUserType
            End Get
        End Property

        ''' <summary>
        ''' Every other coverage-code member reads through this property, so any change to its
        ''' filtering spreads to all of them. Both branches start from
        ''' Support.StaticDataConfigurationGetValues over the stored codes, keyed by the
        ''' coverage-code configuration type, the user category and system data.
        ''' </summary>
        Public ReadOnly Property CoverageCodes(Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Dim returnObject As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
                ' Edit mode adds a second pass that hides code versions restricted for the
                ' caller's user type; outside edit mode the configured values are returned as they
                ' are.
                If editMode Then
                    returnObject = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
                    ' Reads UserTypeId once into a local, so the filter lambda below compares
                    ' against one fixed value for the whole loop.
                    Dim currentUserTypeId As Integer = Me.UserTypeId
                    ' Walks the configuration-filtered codes, so codes that the configuration
                    ' already removed are never checked for user-type links.
                    For Each Item As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode In Support.StaticDataConfigurationGetValues(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)(m_CoverageCodes, staticDataConfiguration, StaticDataConfigurationType.CoverageCode, UserCategoryId, SystemData)
                        Dim coverageCodeVersionId = Item.CoverageCodeVersionId
                        ' Collects the links that tie this code version to the current user type;
                        ' the count is all that matters.
                        Dim results As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCodeVersionUserType) = CoverageCodeVersionUserType.Filter(Function(a) a.CoverageCodeVersionId = coverageCodeVersionId AndAlso a.UserTypeId = currentUserTypeId)
                        ' Any link hides the code. For example, version 12 with a link for user
                        ' type 3 is dropped when UserTypeId is 3, but kept when it is 4, because
                        ' the filter then finds no rows.
                        If results.Count = 0 Then
                            returnObject.Add(Item)
                        End If
                    Next
                    Return returnObject
                Else
                    returnObject = Support.StaticDataConfigurationGetValues(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)(m_CoverageCodes, staticDataConfiguration, StaticDataConfigurationType.CoverageCode, UserCategoryId, SystemData)
                    Return returnObject
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gathers the coverage codes named by the auto symbol types of one program type, each code
        ''' once, in the order the symbols first mention them.
        ''' </summary>
        Public ReadOnly Property CoverageCodesFromAutoSymbolTypeCoverageCodeIdsDistinct(ByVal programTypeId As Integer) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Dim returnObject As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)

                For Each autoSymbolType As Diamond.Common.StaticDataManager.Objects.VersionData.AutoSymbolType In AutoSymbolTypesFilteredByProgramType(programTypeId)
                    Dim coverageCodeId = autoSymbolType.CoverageCodeId

                    ' Checks the codes gathered so far. For symbols naming ids 5, 5 and 9, the
                    ' pass adds 5, skips the second 5 and adds 9, giving two entries.
                    Dim isUnique = (returnObject.ItemByKey(Function(x) x.CoverageCodeId = coverageCodeId) Is Nothing)
                    If isUnique Then
                        ' Resolves the id against the non-edit list with no configuration, so
                        ' user-type hiding never applies here.
                        Dim coverageCode As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode = CoverageCodes(False, Nothing).ItemByKey(Function(coverageCodeIdSearched) coverageCodeIdSearched.CoverageCodeId = coverageCodeId)
                        ' Symbol ids with no matching coverage code are skipped silently rather
                        ' than added as Nothing.
                        If coverageCode IsNot Nothing Then
                            returnObject.Add(coverageCode)
                        End If
                    End If
                Next

                Return returnObject
            End Get
        End Property

        ''' <summary>
        ''' Both arrays are required. A code passes only when its exposure id is in the first and
        ''' its grouping id is in the second, so an empty array gives an empty result, and Nothing
        ''' would throw when Contains runs.
        ''' </summary>
        Public ReadOnly Property CoverageCodes(ByVal coverageExposureId As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(),
                                               Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Return CoverageCodes(editMode, staticDataConfiguration).Filter(Function(x) (coverageExposureId.Contains(x.CoverageExposureId) AndAlso coverageCodeVersionGroupingIds.Contains(x.CoverageCodeVersionGroupingId)))
            End Get
        End Property

        ''' <summary>
        ''' Applies the same exposure and grouping test as the overload above but returns only the
        ''' ids, in the order CoverageCodes yields them. Here editMode and the configuration are
        ''' required arguments.
        ''' </summary>
        Public ReadOnly Property CoverageCodeIds(ByVal coverageExposureId As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(),
                                               ByVal editMode As Boolean, ByVal staticDataConfiguration As Objects.StaticDataConfiguration) As List(Of Integer)
            Get
                Dim coverageCodeIdList = New List(Of Integer)
                For Each coverageCode As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode In CoverageCodes(editMode, staticDataConfiguration).Filter(Function(x) (coverageExposureId.Contains(x.CoverageExposureId) AndAlso coverageCodeVersionGroupingIds.Contains(x.CoverageCodeVersionGroupingId)))
                    ' Collects each match's CoverageCodeId, the same property
                    ' GetCoverageCodeIdUsingBaseCoverageCode returns.
                    coverageCodeIdList.Add(coverageCode.CoverageCodeId)
                Next
                Return coverageCodeIdList
            End Get
        End Property

        ''' <summary>
        ''' The list-view flag must match exactly: False keeps only codes shown in lists and True
        ''' keeps only excluded ones, so the flag never means "ignore". Because editMode has no
        ''' default here, calls that name only editMode resolve to the earlier overload instead.
        ''' </summary>
        Public ReadOnly Property CoverageCodes(ByVal coverageExposureId As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(),
                                               ByVal excludeFromListView As Boolean,
                                               ByVal editMode As Boolean, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Return CoverageCodes(editMode, staticDataConfiguration).Filter(Function(x) (coverageExposureId.Contains(x.CoverageExposureId) AndAlso coverageCodeVersionGroupingIds.Contains(x.CoverageCodeVersionGroupingId) AndAlso x.ExcludeFromListView = excludeFromListView))
            End Get
        End Property

        ''' <summary>
        ''' Takes a single exposure. A grouping array of Nothing means any grouping, unlike the
        ''' array overloads. The program type, form type and effective date serve only to remove
        ''' codes excluded for the policy.
        ''' </summary>
        Public ReadOnly Property CoverageCodes(ByVal coverageExposureId As CoverageExposureID, ByVal programTypeId As Integer, ByVal formTypeId As Integer, ByVal tEffDate As Date, Optional ByVal coverageCodeVersionGroupingIds As Integer() = Nothing, Optional ByVal excludefromlistview As Boolean = False, Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                ' Narrows to the exposure, the optional groupings and the exact list-view flag
                ' before any exclusion is applied.
                Dim _return As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode) = CoverageCodes(editMode, staticDataConfiguration).Filter(Function(x) ((x.CoverageExposureId = coverageExposureId) AndAlso (coverageCodeVersionGroupingIds Is Nothing OrElse coverageCodeVersionGroupingIds.Contains(x.CoverageCodeVersionGroupingId)) AndAlso x.ExcludeFromListView = excludefromlistview))
                ' Asks system data for the program-type exclusions that apply to this policy,
                ' using the version's company-state-LOB id together with the given program type,
                ' form type and date.
                Dim lnkImmuneCvgcds As List(Of Diamond.Common.StaticDataManager.Objects.SystemData.ProgramTypeExcludedCoverageCodeLink) = SystemData.GetProgramTypeExcludedCoverageCodeLinksForPolicy(programTypeId, formTypeId, Version.CompanyStateLobId, tEffDate)
                If lnkImmuneCvgcds.Count > 0 Then
                    For Each lnk As Diamond.Common.StaticDataManager.Objects.SystemData.ProgramTypeExcludedCoverageCodeLink In lnkImmuneCvgcds
                        ' Removes the entry ItemByKey finds for each link. With filtered ids 10,
                        ' 11 and 12 and links for 11 and 20, id 11 is removed, 20 is ignored and
                        ' 10 and 12 remain.
                        Dim lnkImmuneCvgcd = _return.ItemByKey(Function(x) x.CoverageCodeId = lnk.CoverageCodeId)
                        If Not lnkImmuneCvgcd Is Nothing Then
                            _return.Remove(lnkImmuneCvgcd)
                        End If
                    Next
                End If
                Return _return
            End Get
        End Property
        ''' <summary>
        ''' Matches on exposure and id together against the non-edit list, so the same coverage code
        ''' id under another exposure is not returned.
        ''' </summary>
        Public ReadOnly Property CoverageCode(ByVal coverageExposureId As CoverageExposureID, ByVal coverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode
            Get
                Return CoverageCodes(False, staticDataConfiguration).ItemByKey(Function(x) (x.CoverageExposureId = coverageExposureId AndAlso x.CoverageCodeId = coverageCodeId))
            End Get
        End Property

        ''' <summary>
        ''' Uses typed exposure and grouping arrays plus a version-id array. All three must contain
        ''' the code's value, and the list-view flag must match exactly.
        ''' </summary>
        Public ReadOnly Property CoverageCodes(ByVal coverageExposureId As CoverageExposureID(), ByVal coverageCodeVersionGroupingIds As CoverageGroupingID(),
                                               ByVal coverageCodeVersionIds As Integer(), Optional ByVal excludefromlistview As Boolean = False, Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Return CoverageCodes(editMode, staticDataConfiguration).Filter(Function(x) ((coverageExposureId.Contains(x.CoverageExposureId)) AndAlso (coverageCodeVersionGroupingIds.Contains(x.CoverageCodeVersionGroupingId)) AndAlso (coverageCodeVersionIds.Contains(x.CoverageCodeVersionId)) AndAlso (x.ExcludeFromListView = excludefromlistview)))
            End Get
        End Property

        ''' <summary>
        ''' Matches on id only, across every exposure in the non-edit list, and returns whatever
        ''' entry ItemByKey finds for that id.
        ''' </summary>
        Public ReadOnly Property CoverageCode(ByVal coverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode
            Get
                Return CoverageCodes(False, staticDataConfiguration).ItemByKey(Function(x) x.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Maps a base coverage code to the single coverage code built on it, searching the whole
        ''' non-edit list; the helper below gives 0 when the answer is not unique.
        ''' </summary>
        Public ReadOnly Property CoverageCodeIdUsingBaseCoverageCode(ByVal baseCoverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Integer
            Get
                Return GetCoverageCodeIdUsingBaseCoverageCode(CoverageCodes(False, staticDataConfiguration), baseCoverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Narrows the list by exposure, grouping and exact list-view flag before mapping, which
        ''' can turn an ambiguous base id into a unique one.
        ''' </summary>
        Public ReadOnly Property CoverageCodeIdUsingBaseCoverageCode(ByVal baseCoverageCodeId As Integer, ByVal coverageExposureIds As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(), ByVal excludeFromListView As Boolean, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Integer
            Get
                Return GetCoverageCodeIdUsingBaseCoverageCode(CoverageCodes(coverageExposureIds, coverageCodeVersionGroupingIds, excludeFromListView, False, staticDataConfiguration), baseCoverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Narrows by exposure and grouping only, through the overload without the list-view flag,
        ''' so both listed and excluded codes count toward uniqueness.
        ''' </summary>
        Public ReadOnly Property CoverageCodeIdUsingBaseCoverageCode(ByVal baseCoverageCodeId As Integer, ByVal coverageExposureIds As Integer(), ByVal coverageCodeVersionGroupingIds As Integer()) As Integer
            Get
                Return GetCoverageCodeIdUsingBaseCoverageCode(CoverageCodes(coverageExposureIds, coverageCodeVersionGroupingIds, editMode:=False, staticDataConfiguration:=Nothing), baseCoverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns an id only when exactly one code carries the base id; none or several both give
        ''' 0. For example, base 7 used by codes 21 and 22 yields 0, but after narrowing to an
        ''' exposure that keeps only 21 it yields 21.
        ''' </summary>
        Private Function GetCoverageCodeIdUsingBaseCoverageCode(coverageCodeList As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode), baseCoverageCodeId As Integer) As Integer
            Dim filteredCodes As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode) = coverageCodeList.Filter(Function(x) x.BaseCoverageCodeId = baseCoverageCodeId)
            If filteredCodes.Count = 1 Then Return filteredCodes.Item(0).CoverageCodeId
            Return 0
        End Function

        ''' <summary>
        ''' Does the reverse mapping under the same rule: the base id is returned only when exactly
        ''' one non-edit code has this id, otherwise 0, which is indistinguishable from a real base
        ''' id of 0.
        ''' </summary>
        Public ReadOnly Property BaseCoverageCodeIdUsingCoverageCode(ByVal coverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Integer
            Get
                Dim filteredCodes As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode) = CoverageCodes(False, staticDataConfiguration).Filter(Function(x) x.CoverageCodeId = coverageCodeId)
                If filteredCodes.Count = 1 Then Return filteredCodes.Item(0).BaseCoverageCodeId
                Return 0
            End Get
        End Property

        ''' <summary>
        ''' Returns the code only when the exposure, grouping and list-view filters leave exactly
        ''' one entry with this id; otherwise it returns Nothing, including when duplicates exist.
        ''' </summary>
        Public ReadOnly Property CoverageCode(ByVal coverageExposureIds As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(), ByVal excludefromlistview As Boolean, ByVal coverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode
            Get
                Dim filteredCodes As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode) = CoverageCodes(coverageExposureIds, coverageCodeVersionGroupingIds, excludefromlistview, False, staticDataConfiguration).Filter(Function(x) x.CoverageCodeId = coverageCodeId)
                If filteredCodes.Count = 1 Then Return filteredCodes.Item(0)
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Positional False here binds to editMode on the overload without the list-view flag, so
        ''' listed and excluded codes are both considered before the exactly-one rule is applied.
        ''' </summary>
        Public ReadOnly Property CoverageCode(ByVal coverageExposureIds As Integer(), ByVal coverageCodeVersionGroupingIds As Integer(), ByVal coverageCodeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode
            Get
                Dim filteredCodes As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode) = CoverageCodes(coverageExposureIds, coverageCodeVersionGroupingIds, False, staticDataConfiguration).Filter(Function(x) x.CoverageCodeId = coverageCodeId)
                If filteredCodes.Count = 1 Then Return filteredCodes.Item(0)
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Filters the non-edit list on the exact IsObsolete value, so passing False gives only
        ''' current codes.
        ''' </summary>
        Public ReadOnly Property CoverageCodesFilteredByIsObsolete(ByVal isObsolete As Boolean, Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Return CoverageCodes(False, staticDataConfiguration).Filter(Function(x) x.IsObsolete = isObsolete)
            End Get
        End Property

        ''' <summary>
        ''' Treats a MasterCoverageCodeId above zero as having a master code; zero or a negative
        ''' value leaves a code out.
        ''' </summary>
        Public ReadOnly Property CoverageCodesFilteredByMasterCoverage(Optional ByVal editMode As Boolean = False, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCode)
            Get
                Return CoverageCodes(False, staticDataConfiguration).Filter(Function(x) x.MasterCoverageCodeId > 0)
            End Get
        End Property

        Public ReadOnly Property CoverageCodeCoverageTypeLinks(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCodeCoverageTypeLink)
            Get
                Return m_CoverageCodeCoverageTypeLinks
            End Get
        End Property

        ''' <summary>
        ''' A link is identified by its coverage type and coverage code together, and both must
        ''' match for an entry to be returned.
        ''' </summary>
        Public ReadOnly Property CoverageCodeCoverageTypeLink(ByVal coverageTypeId As Integer, ByVal coverageCodeId As Integer) As Diamond.Common.StaticDataManager.Objects.VersionData.CoverageCodeCoverageTypeLink
            Get
                Return CoverageCodeCoverageTypeLinks.ItemByKey(Function(x) (x.CoverageTypeId = coverageTypeId AndAlso x.CoverageCodeId = coverageCodeId))
            End Get
        End Property

    End Class
End Namespace
