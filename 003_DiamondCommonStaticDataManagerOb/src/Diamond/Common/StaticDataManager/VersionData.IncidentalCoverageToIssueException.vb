' Provides read-only lookups over reference collections of the VersionData partial class, covering
' incidental coverage, inclusion/exclusion, increased cost and limit, inland marine, inflation
' guard, inspection fee, insurance lapse and score, insured-is, XSL map and issue exception types.
' Most plural properties hand back their backing m_ field, and the singular and filtered forms
' read that plural property and call InsCollection's ItemByKey or Filter with a lambda on the
' item's id and, where the type has them, its category type id or form id. Inclusion/exclusion
' types also pass through StaticDataConfigurationGetValues, and two properties join them to
' SystemData form and form-version records. Reading insurance score types re-sorts the shared
' collection in place first.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.ProcessingService

Namespace Global.Diamond.Common.StaticDataManager


    ' ***********************************************************************************
    ' This file supports the StaticData manager
    ' ***********************************************************************************

    Partial Public Class VersionData
        Inherits DataObjectBase

        ''' <summary>
        ''' Finds one incidental coverage type by matching IncidentalCoverageTypeId against the
        ''' argument through ItemByKey on the IncidentalCoverageTypes collection.
        ''' </summary>
        Public ReadOnly Property IncidentalCoverageType(ByVal incidentalCoverageTypeId As Integer) As Objects.VersionData.IncidentalCoverageType
            Get
                Return IncidentalCoverageTypes.ItemByKey(Function(y) y.IncidentalCoverageTypeId = incidentalCoverageTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Returns the m_InclusionExclusionCoverageAppliesToTypes field as it stands, with no
        ''' filtering or ordering applied here.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionCoverageAppliesToTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionCoverageAppliesToType)
            Get
                Return m_InclusionExclusionCoverageAppliesToTypes
            End Get
        End Property
        ''' <summary>
        ''' Single-key lookup that goes through the plural property above, so it searches the same
        ''' collection callers receive.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionCoverageAppliesToType(ByVal InclusionExclusionCoverageAppliesToTypeId As Integer) As Objects.VersionData.InclusionExclusionCoverageAppliesToType
            Get
                Return InclusionExclusionCoverageAppliesToTypes.ItemByKey(Function(y) y.InclusionExclusionCoverageAppliesToTypeId = InclusionExclusionCoverageAppliesToTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored inclusion/exclusion coverage type collection without filtering.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionCoverageTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionCoverageType)
            Get
                Return m_InclusionExclusionCoverageTypes
            End Get
        End Property
        ''' <summary>
        ''' Matches only on InclusionExclusionCoverageTypeId; no category id takes part in this
        ''' lookup.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionCoverageType(ByVal InclusionExclusionCoverageTypeId As Integer) As Objects.VersionData.InclusionExclusionCoverageType
            Get
                Return InclusionExclusionCoverageTypes.ItemByKey(Function(y) y.InclusionExclusionCoverageTypeId = InclusionExclusionCoverageTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unfiltered liability coverage types, which are the source for both the category overload
        ''' and the two-key lookup below.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionLiabilityCoverageTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionLiabilityCoverageType)
            Get
                Return m_InclusionExclusionLiabilityCoverageTypes
            End Get
        End Property
        ''' <summary>
        ''' Narrows the full list to one category. For example, with category 3 the result holds
        ''' every liability coverage type whose InclusionExclusionCategoryTypeId is 3, and it is
        ''' empty if none match.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionLiabilityCoverageTypes(ByVal inclusionExclusionCategoryTypeId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionLiabilityCoverageType)
            Get
                Return Me.InclusionExclusionLiabilityCoverageTypes.Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Needs both the category id and the liability coverage type id.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionLiabilityCoverageType(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionLiabilityCoverageTypeId As Integer) As Objects.VersionData.InclusionExclusionLiabilityCoverageType
            Get
                ' Both conditions must hold, so liability coverage type id 7 stored under category
                ' 2 is not returned when category 3 is asked for, even though the id matches.
                Return InclusionExclusionLiabilityCoverageTypes.ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId _
                    AndAlso y.InclusionExclusionLiabilityCoverageTypeId = inclusionExclusionLiabilityCoverageTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unfiltered program types, read by the single lookup below.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionProgramTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionProgramType)
            Get
                Return m_InclusionExclusionProgramTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up a program type by its id alone.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionProgramType(ByVal inclusionExclusionProgramTypeId As Integer) As Objects.VersionData.InclusionExclusionProgramType
            Get
                Return InclusionExclusionProgramTypes.ItemByKey(Function(y) y.InclusionExclusionProgramTypeId = inclusionExclusionProgramTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored scheduled item paragraph reference types.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemParagraphReferenceTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemParagraphReferenceType)
            Get
                Return m_InclusionExclusionScheduledItemParagraphReferenceTypes
            End Get
        End Property
        ''' <summary>
        ''' Matches on the paragraph reference type id only.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemParagraphReferenceType(ByVal InclusionExclusionScheduledItemParagraphReferenceTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemParagraphReferenceType
            Get
                Return InclusionExclusionScheduledItemParagraphReferenceTypes.ItemByKey(Function(y) y.InclusionExclusionScheduledItemParagraphReferenceTypeId = InclusionExclusionScheduledItemParagraphReferenceTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Full list of position title types; the category overload and the two-key lookup both
        ''' start from it.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPositionTitleTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPositionTitleType)
            Get
                Return m_InclusionExclusionScheduledItemPositionTitleTypes
            End Get
        End Property
        ''' <summary>
        ''' Keeps only position titles whose category id equals the argument, via Filter.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPositionTitleTypes(ByVal inclusionExclusionCategoryTypeId As Integer, _
        Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPositionTitleType)
            Get
                Return Me.InclusionExclusionScheduledItemPositionTitleTypes.Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Two-key lookup: an item matches only when its category id and its position title type id
        ''' both equal the arguments.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPositionTitleType(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionScheduledItemPositionTitleTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemPositionTitleType
            Get
                Return InclusionExclusionScheduledItemPositionTitleTypes.ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso y.InclusionExclusionScheduledItemPositionTitleTypeId = inclusionExclusionScheduledItemPositionTitleTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored scheduled item property types.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPropertyTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyType)
            Get
                Return m_InclusionExclusionScheduledItemPropertyTypes
            End Get
        End Property
        ''' <summary>
        ''' Single-key lookup on InclusionExclusionScheduledItemPropertyTypeId.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPropertyType(ByVal InclusionExclusionScheduledItemPropertyTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemPropertyType
            Get
                Return InclusionExclusionScheduledItemPropertyTypes.ItemByKey(Function(y) y.InclusionExclusionScheduledItemPropertyTypeId = InclusionExclusionScheduledItemPropertyTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored scheduled item property exclusion types.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPropertyExclusionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemPropertyExclusionType)
            Get
                Return m_InclusionExclusionScheduledItemPropertyExclusionTypes
            End Get
        End Property
        ''' <summary>
        ''' Matches on the property exclusion type id only, through the plural property.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemPropertyExclusionType(ByVal InclusionExclusionScheduledItemPropertyExclusionTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemPropertyExclusionType
            Get
                Return InclusionExclusionScheduledItemPropertyExclusionTypes.ItemByKey(Function(y) y.InclusionExclusionScheduledItemPropertyExclusionTypeId = InclusionExclusionScheduledItemPropertyExclusionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unfiltered scheduled item types, the base for two filter overloads and two lookups that
        ''' add category and form conditions.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemType)
            Get
                Return m_InclusionExclusionScheduledItemTypes
            End Get
        End Property
        ''' <summary>
        ''' Filters by category only; items of any form are kept.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemTypes(ByVal inclusionExclusionCategoryTypeId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemType)
            Get
                Return Me.InclusionExclusionScheduledItemTypes.Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Filters by category and FormId together. For example, category 3 with form 12 keeps an
        ''' item only when both its category id is 3 and its FormId is 12.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemTypes(ByVal inclusionExclusionCategoryTypeId As Integer,
                                                                       ByVal formId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemType)
            Get
                Return Me.InclusionExclusionScheduledItemTypes.Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso y.FormId = formId)
            End Get
        End Property
        ''' <summary>
        ''' Matches category and scheduled item type id but ignores FormId, so ItemByKey decides
        ''' which item comes back when several forms share the same pair of ids.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemType(ByVal inclusionExclusionCategoryTypeId As Integer, ByVal inclusionExclusionScheduledItemTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemType
            Get
                Return InclusionExclusionScheduledItemTypes.ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso y.InclusionExclusionScheduledItemTypeId = inclusionExclusionScheduledItemTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Adds FormId as a third condition, picking out the scheduled item type for one particular
        ''' form.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemType(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionScheduledItemTypeId As Integer, ByVal formId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemType
            Get
                Return InclusionExclusionScheduledItemTypes.ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso _
                                                                      y.InclusionExclusionScheduledItemTypeId = inclusionExclusionScheduledItemTypeId AndAlso _
                                                                      y.FormId = formId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored waiver of subrogation amount types.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)
            Get
                Return m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes
            End Get
        End Property
        ''' <summary>
        ''' Keeps the waiver of subrogation amount types whose category id equals the argument.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes(ByVal inclusionExclusionCategoryTypeId As Integer, Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)
            Get
                Return Me.InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes.Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Matches category id and waiver of subrogation amount type id together, as the other
        ''' category-scoped lookups in this class do.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionScheduledItemWaiverOfSubrogationAmountType(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId As Integer) As Objects.VersionData.InclusionExclusionScheduledItemWaiverOfSubrogationAmountType
            Get
                Return InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes.ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso y.InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId = inclusionExclusionScheduledItemWaiverOfSubrogationAmountTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unlike the other plural properties, this one does not return its field directly: it
        ''' passes the field, the optional configuration, the InclusionExclusionType configuration
        ''' enum value, UserCategoryId and SystemData to StaticDataConfigurationGetValues and
        ''' returns that result.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionTypes(Optional ByVal editMode As Boolean = False, _
        Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionType)
            Get
                Return StaticDataConfigurationGetValues(m_InclusionExclusionTypes, staticDataConfiguration, Enums.StaticDataConfigurationType.InclusionExclusionType, Me.UserCategoryId, Me.SystemData)
            End Get
        End Property
        ''' <summary>
        ''' Applies the category filter after the configuration step, so only items the
        ''' configuration call returned can appear here.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionTypes(ByVal inclusionExclusionCategoryTypeId As Integer, Optional ByVal editMode As Boolean = False, _
        Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InclusionExclusionType)
            Get
                ' Forwards editMode and staticDataConfiguration so the filtered list comes from
                ' the same configured source as the unfiltered overload.
                Return InclusionExclusionTypes(editMode, staticDataConfiguration) _
                    .Filter(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Looks up one inclusion/exclusion type by category and type id; with no configuration
        ''' given, Nothing is passed on to the configuration step.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionType(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionTypeId As Integer, Optional ByVal staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) _
            As Objects.VersionData.InclusionExclusionType
            Get
                ' Calls the plural property with editMode False and then requires both the
                ' category id and the type id to match.
                Return InclusionExclusionTypes(False, staticDataConfiguration).ItemByKey(Function(y) y.InclusionExclusionCategoryTypeId = inclusionExclusionCategoryTypeId AndAlso _
                    y.InclusionExclusionTypeId = inclusionExclusionTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Resolves the SystemData form that an inclusion/exclusion type points to through its
        ''' FormId.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionTypeForm(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionTypeId As Integer) _
            As Objects.SystemData.Form
            Get
                ' Passes Nothing as the configuration, so this lookup uses the default path of
                ' StaticDataConfigurationGetValues.
                Dim ret As Objects.VersionData.InclusionExclusionType = InclusionExclusionType(inclusionExclusionCategoryTypeId, inclusionExclusionTypeId, Nothing)
                ' Goes on to the form lookup only when the type was found and Version is set;
                ' otherwise the property returns Nothing.
                If ret IsNot Nothing AndAlso Version IsNot Nothing Then
                    ' The type's FormId is the key into SystemData.Form.
                    Return SystemData.Form(ret.FormId)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Finds the form version in effect for an inclusion/exclusion type's form, given a
        ''' transaction type and an effective date.
        ''' </summary>
        Public ReadOnly Property InclusionExclusionTypeFormVersion(ByVal inclusionExclusionCategoryTypeId As Integer, _
        ByVal inclusionExclusionTypeId As Integer, _
        ByVal transactionTypeId As Enums.TransType, _
        ByVal effectiveDate As Date) As Objects.SystemData.FormVersion
            Get
                ' The system version record for this VersionId supplies the CompanyStateLobId that
                ' the form version query needs.
                Dim sysversion As Objects.SystemData.Version = SystemData.Version(VersionId)
                ' Uses the same two-key lookup as InclusionExclusionType, with no configuration.
                Dim inclExclType As Objects.VersionData.InclusionExclusionType = InclusionExclusionType(inclusionExclusionCategoryTypeId, inclusionExclusionTypeId, Nothing)

                ' If either the type or the system version is missing, there is nothing to match
                ' against, so control falls through to return Nothing.
                If inclExclType IsNot Nothing AndAlso sysversion IsNot Nothing Then
                    ' Gets the form versions for this transaction type, this company/state/line id
                    ' and this effective date.
                    Dim formversions As InsCollection(Of Objects.SystemData.FormVersion) = SystemData.FormVersion(transactionTypeId, sysversion.CompanyStateLobId, effectiveDate)
                    ' Skips the match when the query returned Nothing or an empty collection.
                    If formversions IsNot Nothing AndAlso formversions.Count > 0 Then
                        ' The type's FormId is compared with the form version's FormId. If the form
                        ' has no version in effect for this transaction type and date, there is no
                        ' match.
                        Return formversions.ItemByKey(Function(fv) fv.FormId = inclExclType.FormId)
                    End If
                End If

                ' Reached when the type, the system version or any form version is missing.
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored increased cost of loss collection.
        ''' </summary>
        Public ReadOnly Property IncreasedCostOfLosses(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.IncreasedCostOfLoss)
            Get
                Return m_IncreasedCostOfLosses
            End Get
        End Property
        ''' <summary>
        ''' Looks up an increased cost of loss by its id alone.
        ''' </summary>
        Public ReadOnly Property IncreasedCostOfLoss(ByVal increasedCostOfLossId As Integer) As Objects.VersionData.IncreasedCostOfLoss
            Get
                Return IncreasedCostOfLosses.ItemByKey(Function(y) y.IncreasedCostOfLossId = increasedCostOfLossId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored increased limit collection.
        ''' </summary>
        Public ReadOnly Property IncreasedLimits(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.IncreasedLimit)
            Get
                Return m_IncreasedLimits
            End Get
        End Property
        ''' <summary>
        ''' Matches on IncreasedLimitId through the plural property.
        ''' </summary>
        Public ReadOnly Property IncreasedLimit(ByVal increasedLimitId As Integer) As Objects.VersionData.IncreasedLimit
            Get
                Return IncreasedLimits.ItemByKey(Function(y) y.IncreasedLimitId = increasedLimitId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored increase vacant premium types.
        ''' </summary>
        Public ReadOnly Property IncreaseVacantPremiumTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.IncreaseVacantPremiumType)
            Get
                Return m_IncreaseVacantPremiumTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an increase vacant premium type by its id.
        ''' </summary>
        Public ReadOnly Property IncreaseVacantPremiumType(ByVal increaseVacantPremiumTypeId As Integer) As Objects.VersionData.IncreaseVacantPremiumType
            Get
                Return IncreaseVacantPremiumTypes.ItemByKey(Function(y) y.IncreaseVacantPremiumTypeId = increaseVacantPremiumTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored indemnity option types.
        ''' </summary>
        Public ReadOnly Property IndemnityOptionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.IndemnityOptionType)
            Get
                Return m_IndemnityOptionTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an indemnity option type by its id.
        ''' </summary>
        Public ReadOnly Property IndemnityOptionType(ByVal indemnityOptionTypeId As Integer) As Objects.VersionData.IndemnityOptionType
            Get
                Return IndemnityOptionTypes.ItemByKey(Function(y) y.IndemnityOptionTypeId = indemnityOptionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Full inland marine type list, which the id lookup and the coverage code filter both
        ''' read.
        ''' </summary>
        Public ReadOnly Property InlandMarineTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InlandMarineType)
            Get
                Return m_InlandMarineTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an inland marine type by its id.
        ''' </summary>
        Public ReadOnly Property InlandMarineType(ByVal inlandMarineTypeId As Integer) As Objects.VersionData.InlandMarineType
            Get
                Return InlandMarineTypes.ItemByKey(Function(y) y.InlandMarineTypeId = inlandMarineTypeId)
            End Get
        End Property
        ''' <summary>
        ''' Keeps the inland marine types whose CoverageCodeId equals the argument; a code with no
        ''' types gives an empty result from Filter.
        ''' </summary>
        Public ReadOnly Property InlandMarineTypesForCoverageCodeId(ByVal coverageCodeId As Integer) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InlandMarineType)
            Get
                Return InlandMarineTypes.Filter(Function(y) y.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored inflation guard types.
        ''' </summary>
        Public ReadOnly Property InflationGuardTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InflationGuardType)
            Get
                Return m_InflationGuardTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an inflation guard type by its id.
        ''' </summary>
        Public ReadOnly Property InflationGuardType(ByVal inflationGuardTypeId As Integer) As Objects.VersionData.InflationGuardType
            Get
                Return InflationGuardTypes.ItemByKey(Function(y) y.InflationGuardTypeId = inflationGuardTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored inspection fee types.
        ''' </summary>
        Public ReadOnly Property InspectionFeeTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InspectionFeeType)
            Get
                Return m_InspectionFeeTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an inspection fee type by its id.
        ''' </summary>
        Public ReadOnly Property InspectionFeeType(ByVal inspectionFeeTypeId As Integer) As Objects.VersionData.InspectionFeeType
            Get
                Return InspectionFeeTypes.ItemByKey(Function(y) y.InspectionFeeTypeId = inspectionFeeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored insurance lapsed types.
        ''' </summary>
        Public ReadOnly Property InsuranceLapsedTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InsuranceLapsedType)
            Get
                Return m_InsuranceLapsedTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an insurance lapsed type by its id.
        ''' </summary>
        Public ReadOnly Property InsuranceLapsedType(ByVal insuranceLapsedTypeId As Integer) As Objects.VersionData.InsuranceLapsedType
            Get
                Return InsuranceLapsedTypes.ItemByKey(Function(y) y.InsuranceLapsedTypeId = insuranceLapsedTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored insurance risk services inspection types.
        ''' </summary>
        Public ReadOnly Property InsuranceRiskServicesInspectionTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InsuranceRiskServicesInspectionType)
            Get
                Return m_InsuranceRiskServicesInspectionTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an inspection type by its id.
        ''' </summary>
        Public ReadOnly Property InsuranceRiskServicesInspectionType(ByVal insuranceRiskServicesInspectionTypeId As Integer) As Objects.VersionData.InsuranceRiskServicesInspectionType
            Get
                ' Reads the field directly instead of the plural property; both point to the same
                ' collection, since that property returns the field unchanged.
                Return m_InsuranceRiskServicesInspectionTypes.ItemByKey(Function(y) y.InsuranceRiskServicesInspectionTypeId = insuranceRiskServicesInspectionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Each read reorders the shared collection by TableOrder before returning it, so every
        ''' holder of this collection sees the sorted order afterwards.
        ''' </summary>
        Public ReadOnly Property InsuranceScoreTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InsuranceScoreType)
            Get
                ' The sort runs on every call and changes the stored collection itself, not a
                ' separate copy made here.
                m_InsuranceScoreTypes.Sort(Function(x) x.TableOrder)
                Return m_InsuranceScoreTypes
            End Get
        End Property
        ''' <summary>
        ''' Goes through the sorting property, so a lookup also sorts the collection before
        ''' ItemByKey searches it.
        ''' </summary>
        Public ReadOnly Property InsuranceScoreType(ByVal insuranceScoreTypeId As Integer) As Objects.VersionData.InsuranceScoreType
            Get
                Return InsuranceScoreTypes.ItemByKey(Function(y) y.InsuranceScoreTypeId = insuranceScoreTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored insurance score credit types.
        ''' </summary>
        Public ReadOnly Property InsuranceScoreCreditTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InsuranceScoreCreditType)
            Get
                Return m_InsuranceScoreCreditTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an insurance score credit type by its id.
        ''' </summary>
        Public ReadOnly Property InsuranceScoreCreditType(ByVal insuranceScoreCreditTypeId As Integer) As Objects.VersionData.InsuranceScoreCreditType
            Get
                Return InsuranceScoreCreditTypes.ItemByKey(Function(y) y.InsuranceScoreCreditTypeId = insuranceScoreCreditTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored insured-is types.
        ''' </summary>
        Public ReadOnly Property InsuredIsTypes(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InsuredIsType)
            Get
                Return m_InsuredIsTypes
            End Get
        End Property
        ''' <summary>
        ''' Looks up an insured-is type by its id.
        ''' </summary>
        Public ReadOnly Property InsuredIsType(ByVal insuredIsTypeId As Integer) As Objects.VersionData.InsuredIsType
            Get
                Return InsuredIsTypes.ItemByKey(Function(y) y.InsuredIsTypeId = insuredIsTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored interface XSL map records.
        ''' </summary>
        Public ReadOnly Property InterfaceXslMaps(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.InterfaceXslMaps)
            Get
                Return m_InterfaceXslMaps
            End Get
        End Property
        ''' <summary>
        ''' Matches on InterfaceXslMapsId; the singular property name is paired with the plural item
        ''' type name InterfaceXslMaps.
        ''' </summary>
        Public ReadOnly Property InterfaceXslMap(ByVal interfaceXslMapsId As Integer) As Objects.VersionData.InterfaceXslMaps
            Get
                Return InterfaceXslMaps.ItemByKey(Function(y) y.InterfaceXslMapsId = interfaceXslMapsId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored issue exception collection; there is no single-item lookup for it in
        ''' this class.
        ''' </summary>
        Public ReadOnly Property IssueExceptions(Optional ByVal editMode As Boolean = False) As Diamond.Common.Objects.InsCollection(Of Objects.VersionData.IssueException)
            Get
                Return m_IssueExceptions
            End Get
        End Property

    End Class

End Namespace
