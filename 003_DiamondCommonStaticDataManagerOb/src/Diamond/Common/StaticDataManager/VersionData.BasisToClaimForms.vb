' Exposes versioned lookup tables as read-only properties, each backed by an m_-prefixed
' collection field of VersionData. Every plural getter returns its field unchanged. Single-item
' getters pass an id-matching predicate to ItemByKey on that collection, and the filtered getters
' pass a predicate to Filter. Some lookups are chained: BillTo searches the term-and-method subset
' of BillTos, BasisTypeFilteredByCoverageCodeId searches the coverage-code subset, and
' CivilAuthorityIncreasedCoveragePeriodType searches the indemnity-option subset. Nothing here
' assigns the fields, so every getter reads whatever the class has loaded into them.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Collections.CollectionBase
Imports System.ComponentModel
Imports Diamond.Common.Objects
Imports Diamond.Common.ErrorHandling
Imports Diamond.Common.Services.ExceptionManagement

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Object Tree "
#Region " Properties "

        ''' <summary>
        ''' Keeps only the basis types whose CoverageCodeId equals the argument. The Filter
        ''' predicate captures coverageCodeId, and Me.BasisTypes supplies the source collection.
        ''' </summary>
        Public ReadOnly Property BasisTypesFilteredByCoverageCodeId( _
       ByVal coverageCodeId As Integer, _
       Optional ByVal editMode As Boolean = False) _
       As InsCollection(Of Objects.VersionData.BasisType)
            Get
                Return Me.BasisTypes.Filter(Function(item As Objects.VersionData.BasisType) item.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        ''' <summary>
        ''' Two-step lookup: it first narrows to one coverage code, then asks ItemByKey for the
        ''' basis type id inside that subset. An item matches only when both ids agree. For example,
        ''' coverage 4 with basis type 9 needs an item with CoverageCodeId 4 and BasisTypeId 9, and
        ''' a basis type 9 filed under coverage 6 is not a match.
        ''' </summary>
        Public ReadOnly Property BasisTypeFilteredByCoverageCodeId( _
            ByVal coverageCodeId As Integer, _
            ByVal basisTypeId As Integer, _
            Optional ByVal editMode As Boolean = False) _
            As Objects.VersionData.BasisType
            Get
                ' One Integer argument binds to the filtered property, with editMode left at its
                ' default of False.
                Return Me.BasisTypesFilteredByCoverageCodeId(coverageCodeId).ItemByKey(Function(item As Objects.VersionData.BasisType) item.BasisTypeId = basisTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Collection getter pattern used throughout: it returns the backing field as is. The
        ''' BCEGCode lookup below searches this same collection.
        ''' </summary>
        Public ReadOnly Property BCEGCodes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BCEGCode)
            Get
                Return Me.m_BCEGCodes
            End Get
        End Property

        ''' <summary>
        ''' Searches every BCEG code, with no filter by BCEG type, and matches only on BCEGCodeId.
        ''' </summary>
        Public ReadOnly Property BCEGCode( _
            ByVal BCEGCodeId As Integer) _
            As Objects.VersionData.BCEGCode
            Get
                Return Me.BCEGCodes.ItemByKey(Function(item As Objects.VersionData.BCEGCode) item.BCEGCodeId = BCEGCodeId)
            End Get
        End Property

        Public ReadOnly Property BCEGTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BCEGType)
            Get
                Return Me.m_BCEGTypes
            End Get
        End Property

        ''' <summary>
        ''' Searches the whole BCEGTypes collection for the item whose BCEGTypeId equals the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property BCEGType( _
            ByVal bcegTypeId As Integer) _
            As Objects.VersionData.BCEGType
            Get
                Return Me.BCEGTypes.ItemByKey(Function(item As Objects.VersionData.BCEGType) item.BCEGTypeId = bcegTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Unfiltered bill methods. The policy-term overload below and the BillTos lookups build on
        ''' this collection.
        ''' </summary>
        Public ReadOnly Property BillMethods( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BillMethod)
            Get
                Return Me.m_BillMethods
            End Get
        End Property

        ''' <summary>
        ''' Policy-term subset of bill methods. The bill-to getters narrow further by both term and
        ''' method.
        ''' </summary>
        Public ReadOnly Property BillMethods( _
        ByVal policyTermId As Integer, _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BillMethod)
            Get
                ' Me.BillMethods with no arguments binds to the unfiltered overload, because its
                ' only parameter is optional, so this call does not recurse. Matching is on
                ' PolicyTermId.
                Return Me.BillMethods.Filter(Function(item As Objects.VersionData.BillMethod) item.PolicyTermId = policyTermId)
            End Get
        End Property

        ''' <summary>
        ''' Full bill-to collection, used as the source for the two-key filter that follows.
        ''' </summary>
        Public ReadOnly Property BillTos( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BillTo)
            Get
                Return Me.m_BillTos
            End Get
        End Property

        ''' <summary>
        ''' Bill-to entries for a policy term and bill method pair. Both codes must match on the
        ''' same entry. For example, term 2 with method 5 keeps only items whose PolicyTermId is
        ''' 2 and whose BillMethodId is 5.
        ''' </summary>
        Public ReadOnly Property BillTos( _
            ByVal policyTermId As Integer, _
            ByVal billmethodId As Integer, _
            Optional ByVal editMode As Boolean = False) _
            As InsCollection(Of Objects.VersionData.BillTo)
            Get
                ' BillTos(editMode) passes a single Boolean, which fits only the single-parameter
                ' overload because the other overload needs two Integers. The filter therefore
                ' runs over the full bill-to collection, and the property does not call itself.
                Return Me.BillTos(editMode).Filter(Function(item As Objects.VersionData.BillTo) item.PolicyTermId = policyTermId AndAlso item.BillMethodId = billmethodId)
            End Get
        End Property

        ''' <summary>
        ''' Triple-key lookup. billToId is searched only among entries that already match both the
        ''' policy term and the bill method. For example, (2, 5, 7) needs an item with PolicyTermId
        ''' 2, BillMethodId 5 and BillToId 7.
        ''' </summary>
        Public ReadOnly Property BillTo( _
        ByVal policyTermId As Integer, _
            ByVal billMethodId As Integer, _
            ByVal billToId As Integer) _
            As Objects.VersionData.BillTo
            Get
                ' Two Integer arguments bind to the filtered BillTos overload, with editMode at
                ' its default. ItemByKey then scans only that subset.
                Return Me.BillTos(policyTermId, billMethodId).ItemByKey(Function(item As Objects.VersionData.BillTo) item.BillToId = billToId)
            End Get
        End Property


        Public ReadOnly Property BlanketRatingOptionTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BlanketRatingOptionType)
            Get
                Return Me.m_BlanketRatingOptionTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches on BlanketRatingOptionTypeId across the whole BlanketRatingOptionTypes
        ''' collection.
        ''' </summary>
        Public ReadOnly Property BlanketRatingOptionType( _
        ByVal blanketRatingOptionTypeId As Integer) _
        As Objects.VersionData.BlanketRatingOptionType
            Get
                Return Me.BlanketRatingOptionTypes.ItemByKey(Function(item As Objects.VersionData.BlanketRatingOptionType) item.BlanketRatingOptionTypeId = blanketRatingOptionTypeId)
            End Get
        End Property

        Public ReadOnly Property BodyStyles( _
       Optional ByVal editMode As Boolean = False) _
       As InsCollection(Of Objects.VersionData.BodyStyle)
            Get
                Return Me.m_BodyStyles
            End Get
        End Property

        Public ReadOnly Property BodyTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BodyType)
            Get
                Return Me.m_BodyTypes
            End Get
        End Property

        ''' <summary>
        ''' Scans all body types for the given BodyTypeId.
        ''' </summary>
        Public ReadOnly Property BodyType( _
            ByVal bodyTypeId As Integer) _
            As Objects.VersionData.BodyType
            Get
                Return Me.BodyTypes.ItemByKey(Function(item As Objects.VersionData.BodyType) item.BodyTypeId = bodyTypeId)
            End Get
        End Property

        Public ReadOnly Property BreedTypes( _
       Optional ByVal editMode As Boolean = False) _
       As InsCollection(Of Objects.VersionData.BreedType)
            Get
                Return Me.m_BreedTypes
            End Get
        End Property

        ''' <summary>
        ''' Breeds for one species, matched on SpeciesTypeId. As with BillMethods, Me.BreedTypes
        ''' with no arguments resolves to the unfiltered overload, so the call does not recurse.
        ''' </summary>
        Public ReadOnly Property BreedTypes( _
        ByVal speciesTypeId As Integer, _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BreedType)
            Get
                Return Me.BreedTypes.Filter(Function(item As Objects.VersionData.BreedType) item.SpeciesTypeId = speciesTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Searches all breeds, not one species's subset. A breed id is found whatever its
        ''' SpeciesTypeId, so callers that need the species to agree must check it themselves.
        ''' </summary>
        Public ReadOnly Property BreedType( _
            ByVal breedtypeId As Integer, _
            Optional ByVal editMode As Boolean = False) _
            As Objects.VersionData.BreedType
            Get
                Return Me.BreedTypes.ItemByKey(Function(item As Objects.VersionData.BreedType) item.BreedTypeId = breedtypeId)
            End Get
        End Property

        Public ReadOnly Property BuildingHeightTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BuildingHeightType)
            Get
                Return Me.m_BuildingHeightTypes
            End Get
        End Property

        ''' <summary>
        ''' Id lookup over the full building height type collection.
        ''' </summary>
        Public ReadOnly Property BuildingHeightType( _
            ByVal buildingHeightTypeId As Integer) _
            As Objects.VersionData.BuildingHeightType
            Get
                Return Me.BuildingHeightTypes.ItemByKey(Function(item As Objects.VersionData.BuildingHeightType) item.BuildingHeightTypeId = buildingHeightTypeId)
            End Get
        End Property

        Public ReadOnly Property BureauTypes( _
       Optional ByVal editMode As Boolean = False) _
       As InsCollection(Of Objects.VersionData.BureauType)
            Get
                Return Me.m_BureauTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches BureauTypeId across every bureau type.
        ''' </summary>
        Public ReadOnly Property BureauType( _
            ByVal bureauTypeId As Integer) _
            As Objects.VersionData.BureauType
            Get
                Return Me.BureauTypes.ItemByKey(Function(item As Objects.VersionData.BureauType) item.BureauTypeId = bureauTypeId)
            End Get
        End Property

        Public ReadOnly Property BurglaryAlarmSystemTypes( _
       Optional ByVal editMode As Boolean = False) _
       As InsCollection(Of Objects.VersionData.BurglaryAlarmSystemType)
            Get
                Return Me.m_BurglaryAlarmSystemTypes
            End Get
        End Property

        ''' <summary>
        ''' The parameter has the same name as the item member it is compared with. In
        ''' item.BurglaryAlarmSystemTypeId the name is a member access, and the bare name on the
        ''' right is the parameter.
        ''' </summary>
        Public ReadOnly Property BurglaryAlarmSystemType( _
            ByVal BurglaryAlarmSystemTypeId As Integer) _
            As Objects.VersionData.BurglaryAlarmSystemType
            Get
                Return Me.BurglaryAlarmSystemTypes.ItemByKey(Function(item As Objects.VersionData.BurglaryAlarmSystemType) item.BurglaryAlarmSystemTypeId = BurglaryAlarmSystemTypeId)
            End Get
        End Property



        Public ReadOnly Property BurglaryRobberyProtectiveSafeguardTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BurglaryRobberyProtectiveSafeguardType)
            Get
                Return Me.m_BurglaryRobberyProtectiveSafeguardTypes
            End Get
        End Property

        ''' <summary>
        ''' Same single-id pattern, keyed on BurglaryRobberyProtectiveSafeguardTypeId.
        ''' </summary>
        Public ReadOnly Property BurglaryRobberyProtectiveSafeguardType( _
            ByVal BurglaryRobberyProtectiveSafeguardTypeId As Integer) _
            As Objects.VersionData.BurglaryRobberyProtectiveSafeguardType
            Get
                Return Me.BurglaryRobberyProtectiveSafeguardTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BurglaryRobberyProtectiveSafeguardType) _
                        item.BurglaryRobberyProtectiveSafeguardTypeId = BurglaryRobberyProtectiveSafeguardTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Takes no parameters, unlike the editMode getters around it, so callers read it with
        ''' plain property syntax and no parentheses.
        ''' </summary>
        Public ReadOnly Property BusinessIncomeTypes() As InsCollection(Of Objects.VersionData.BusinessIncomeType)
            Get
                Return Me.m_BusinessIncomeTypes
            End Get
        End Property

        ''' <summary>
        ''' The lookup goes through the parameterless BusinessIncomeTypes property and matches on
        ''' BusinessIncomeTypeId.
        ''' </summary>
        Public ReadOnly Property BusinessIncomeType( _
            ByVal businessIncomeTypeId As Integer) _
            As Objects.VersionData.BusinessIncomeType
            Get
                Return Me.BusinessIncomeTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BusinessIncomeType) _
                        item.BusinessIncomeTypeId = businessIncomeTypeId)
            End Get
        End Property

        Public ReadOnly Property BusinessPropertyLimits( _
                Optional ByVal editMode As Boolean = False) _
                As InsCollection(Of Objects.VersionData.BusinessPropertyLimit)
            Get
                Return Me.m_BusinessPropertyLimits
            End Get
        End Property

        ''' <summary>
        ''' Single-id lookup over BusinessPropertyLimits. The call omits the Me qualifier but reads
        ''' the same property.
        ''' </summary>
        Public ReadOnly Property BusinessPropertyLimit( _
                ByVal businessPropertyLimitId As Integer) _
                As Objects.VersionData.BusinessPropertyLimit
            Get
                ' The lambda's parameter type is not written. It is inferred from the element type
                ' of BusinessPropertyLimits, so item.BusinessPropertyLimitId binds to whatever that collection holds.
                Return BusinessPropertyLimits.ItemByKey(Function(item) item.BusinessPropertyLimitId = businessPropertyLimitId)
            End Get
        End Property

        ''' <summary>
        ''' Another parameterless collection getter, used by BusinessPropertyType below.
        ''' </summary>
        Public ReadOnly Property BusinessPropertyTypes() As InsCollection(Of Objects.VersionData.BusinessPropertyType)
            Get
                Return Me.m_BusinessPropertyTypes
            End Get
        End Property

        Public ReadOnly Property BusinessPropertyType( _
            ByVal businessPropertyTypeId As Integer) _
            As Objects.VersionData.BusinessPropertyType
            Get
                Return Me.BusinessPropertyTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BusinessPropertyType) _
                        item.BusinessPropertyTypeId = businessPropertyTypeId)
            End Get
        End Property

        Public ReadOnly Property BusinessPursuitTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.BusinessPursuitType)
            Get
                Return Me.m_BusinessPursuitTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches BusinessPursuitTypeId across the full collection.
        ''' </summary>
        Public ReadOnly Property BusinessPursuitType( _
            ByVal businessPursuitTypeId As Integer) _
            As Objects.VersionData.BusinessPursuitType
            Get
                Return Me.BusinessPursuitTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BusinessPursuitType) _
                        item.BusinessPursuitTypeId = businessPursuitTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Parameterless getter. BusinessType searches this collection by id.
        ''' </summary>
        Public ReadOnly Property BusinessTypes() As InsCollection(Of Objects.VersionData.BusinessType)
            Get
                Return Me.m_BusinessTypes
            End Get
        End Property

        Public ReadOnly Property BusinessType( _
            ByVal businessTypeId As Integer) _
            As Objects.VersionData.BusinessType
            Get
                Return Me.BusinessTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BusinessType) _
                        item.BusinessTypeId = businessTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Parameterless getter over business use code types. Its lookup matches on
        ''' BusinessUseCodeTypeId.
        ''' </summary>
        Public ReadOnly Property BusinessUseCodeTypes() As InsCollection(Of Objects.VersionData.BusinessUseCodeType)
            Get
                Return Me.m_BusinessUseCodeTypes
            End Get
        End Property

        Public ReadOnly Property BusinessUseCodeType( _
            ByVal businessUseCodeTypeId As Integer) _
            As Objects.VersionData.BusinessUseCodeType
            Get
                Return Me.BusinessUseCodeTypes.ItemByKey( _
                    Function(item As Objects.VersionData.BusinessUseCodeType) _
                        item.BusinessUseCodeTypeId = businessUseCodeTypeId)
            End Get
        End Property


        Public ReadOnly Property CatastropheExposureTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CatastropheExposureType)
            Get
                Return Me.m_CatastropheExposureTypes
            End Get
        End Property

        ''' <summary>
        ''' Scans every catastrophe exposure type for a matching CatastropheExposureTypeId.
        ''' </summary>
        Public ReadOnly Property CatastropheExposureType( _
            ByVal catastropheexposureTypeId As Integer) _
            As Objects.VersionData.CatastropheExposureType
            Get
                Return Me.CatastropheExposureTypes.ItemByKey(Function(item As Objects.VersionData.CatastropheExposureType) item.CatastropheExposureTypeId = catastropheexposureTypeId)
            End Get
        End Property


        Public ReadOnly Property CauseOfLossTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CauseOfLossType)
            Get
                Return Me.m_CauseOfLossTypes
            End Get
        End Property

        ''' <summary>
        ''' Looks up a cause of loss type by CauseOfLossTypeId over the full collection.
        ''' </summary>
        Public ReadOnly Property CauseOfLossType( _
            ByVal causeOfLossTypeId As Integer) _
            As Objects.VersionData.CauseOfLossType
            Get
                Return Me.CauseOfLossTypes.ItemByKey(Function(item As Objects.VersionData.CauseOfLossType) item.CauseOfLossTypeId = causeOfLossTypeId)
            End Get
        End Property

        Public ReadOnly Property CCTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CCType)
            Get
                Return Me.m_CCTypes
            End Get
        End Property

        ''' <summary>
        ''' Reads the CCTypes collection and matches on CCTypeId, so the item returned is drawn from
        ''' the same data as CCTypes.
        ''' </summary>
        Public ReadOnly Property CCCType( _
            ByVal ccTypeId As Integer) _
            As Objects.VersionData.CCType
            Get
                Return Me.CCTypes.ItemByKey(Function(item As Objects.VersionData.CCType) item.CCTypeId = ccTypeId)
            End Get
        End Property

        Public ReadOnly Property CertificationTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CertificationType)
            Get
                Return Me.m_CertificationTypes
            End Get
        End Property

        ''' <summary>
        ''' Certification types for one category, matched on CertificationCategoryId.
        ''' </summary>
        Public ReadOnly Property CertificationTypes( _
           ByVal certificationCategoryId As Integer, _
           Optional ByVal editMode As Boolean = False) _
           As InsCollection(Of Objects.VersionData.CertificationType)
            Get
                ' The Boolean argument matches the unfiltered overload's parameter exactly, while
                ' the category overload would need a narrowing Boolean-to-Integer conversion.
                ' Overload resolution therefore picks the full collection, and the property does
                ' not call itself.
                Return Me.CertificationTypes(editMode) _
                    .Filter(Function(item As Objects.VersionData.CertificationType) item.CertificationCategoryId = certificationCategoryId)
            End Get
        End Property

        ''' <summary>
        ''' Searches every certification type regardless of category, so no category id is needed to
        ''' find one.
        ''' </summary>
        Public ReadOnly Property CertificationType( _
            ByVal certificationTypeId As Integer) _
            As Objects.VersionData.CertificationType
            Get
                Return Me.CertificationTypes.ItemByKey(Function(item As Objects.VersionData.CertificationType) item.CertificationTypeId = certificationTypeId)
            End Get
        End Property

        Public ReadOnly Property ChecklistTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ChecklistType)
            Get
                Return Me.m_ChecklistTypes
            End Get
        End Property

        Public ReadOnly Property ChecklistType( _
            ByVal ChecklistTypeId As Integer) _
            As Objects.VersionData.ChecklistType
            Get
                ' The item member is spelled ChecklistTypeID. Visual Basic ignores case in
                ' identifiers, so any casing binds to the same member, and it is compared with the
                ' parameter.
                Return Me.ChecklistTypes.ItemByKey(Function(item As Objects.VersionData.ChecklistType) item.ChecklistTypeID = ChecklistTypeId)
            End Get
        End Property


        Public ReadOnly Property CityLimitsTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CityLimitsType)
            Get
                ' Backed by the field m_CityLimitsType, whose name is singular even though it
                ' holds the whole collection returned here.
                Return Me.m_CityLimitsType
            End Get
        End Property

        Public ReadOnly Property CityLimitsType( _
            ByVal CityLimitsTypeId As Integer) _
            As Objects.VersionData.CityLimitsType
            Get
                ' The parameter shares its name with the item member it is compared with. The
                ' member access and the bare parameter name stay distinct.
                Return Me.CityLimitsTypes.ItemByKey(Function(item As Objects.VersionData.CityLimitsType) item.CityLimitsTypeId = CityLimitsTypeId)
            End Get
        End Property

        Public ReadOnly Property CivilAuthorityIncreasedCoveragePeriodTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType)
            Get
                Return Me.m_CivilAuthorityIncreasedCoveragePeriodTypes
            End Get
        End Property

        ''' <summary>
        ''' Period types whose IndemnityOptionTypeId equals the given id.
        ''' </summary>
        Public ReadOnly Property CivilAuthorityIncreasedCoveragePeriodTypesFilteredByIndemnityOptionType( _
            ByVal indemnityOptionTypeId As Integer, _
            Optional ByVal editMode As Boolean = False _
        ) As InsCollection(Of Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType)
            Get
                ' Called with no arguments, this binds to the only period-types getter, so the
                ' filter runs over the full collection.
                Return Me.CivilAuthorityIncreasedCoveragePeriodTypes _
                    .Filter(Function(item As Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType) item.IndemnityOptionTypeId = indemnityOptionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Period type lookup scoped to one indemnity option. An item matches only when its
        ''' IndemnityOptionTypeId and its period type id both equal the arguments.
        ''' </summary>
        Public ReadOnly Property CivilAuthorityIncreasedCoveragePeriodType( _
            ByVal indemnityOptionTypeId As Integer, _
            ByVal civilAuthorityIncreasedCoveragePeriodTypeId As Integer) _
            As Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType
            Get
                ' Builds the indemnity-option subset first. ItemByKey below then searches only
                ' those items, never the full collection.
                Dim filteredPeriodTypes As InsCollection(Of Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType) = Me.CivilAuthorityIncreasedCoveragePeriodTypesFilteredByIndemnityOptionType(indemnityOptionTypeId)
                ' Guard against an absent or empty subset. In that case ItemByKey is never called
                ' and Nothing is returned. For example, if no period type carries indemnity option
                ' 3, the result is Nothing whatever period type id is passed.
                If Not filteredPeriodTypes Is Nothing AndAlso filteredPeriodTypes.Count > 0 Then
                    Return filteredPeriodTypes.ItemByKey(Function(item As Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType) item.CivilAuthorityIncreasedCoveragePeriodTypeId = civilAuthorityIncreasedCoveragePeriodTypeId)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalInstructions( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ClaimAppraisalInstruction)
            Get
                Return Me.m_ClaimAppraisalInstructions
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalInstruction( _
            ByVal claimAppraisalInstructionId As Integer) _
            As Objects.VersionData.ClaimAppraisalInstruction
            Get
                ' Matches ClaimAppraisalInstructionId across all claim appraisal instructions.
                Return Me.ClaimAppraisalInstructions.ItemByKey(Function(item As Objects.VersionData.ClaimAppraisalInstruction) item.ClaimAppraisalInstructionId = claimAppraisalInstructionId)
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalStatuses( _
            Optional ByVal editMode As Boolean = False) _
            As InsCollection(Of Objects.VersionData.ClaimAppraisalStatus)
            Get
                Return Me.m_ClaimAppraisalStatuses
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalStatus( _
                ByVal claimAppraisalStatusId As Integer) _
                As Objects.VersionData.ClaimAppraisalStatus
            Get
                ' Single-id lookup over ClaimAppraisalStatuses, keyed on ClaimAppraisalStatusId.
                Return Me.ClaimAppraisalStatuses.ItemByKey(Function(item As Objects.VersionData.ClaimAppraisalStatus) item.ClaimAppraisalStatusId = claimAppraisalStatusId)
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ClaimAppraisalType)
            Get
                Return Me.m_ClaimAppraisalTypes
            End Get
        End Property

        Public ReadOnly Property ClaimAppraisalType( _
            ByVal claimAppraisalTypeId As Integer) _
            As Objects.VersionData.ClaimAppraisalType
            Get
                ' Matches ClaimAppraisalTypeId across the full claim appraisal type collection.
                Return Me.ClaimAppraisalTypes.ItemByKey(Function(item As Objects.VersionData.ClaimAppraisalType) item.ClaimAppraisalTypeId = claimAppraisalTypeId)
            End Get
        End Property

        Public ReadOnly Property ClaimBodyTypes( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ClaimBodyType)
            Get
                Return Me.m_ClaimBodyTypes
            End Get
        End Property

        Public ReadOnly Property ClaimBodyType( _
            ByVal claimBodyTypeId As Integer) _
            As Objects.VersionData.ClaimBodyType
            Get
                ' Reads the m_ClaimBodyTypes field directly instead of going through the
                ' ClaimBodyTypes property. The collection is the same, because that getter returns
                ' the field unchanged.
                Return Me.m_ClaimBodyTypes.ItemByKey(Function(item As Objects.VersionData.ClaimBodyType) item.ClaimBodyTypeId = claimBodyTypeId)
            End Get
        End Property

        Public ReadOnly Property ClaimCloseIssueTypes( _
                Optional ByVal editMode As Boolean = False) _
            As InsCollection(Of Objects.VersionData.ClaimCloseIssueType)
            Get
                Return Me.m_ClaimCloseIssueTypes
            End Get
        End Property

        Public ReadOnly Property ClaimCloseIssueType( _
            ByVal ClaimCloseIssueTypeId As Integer) _
            As Objects.VersionData.ClaimCloseIssueType
            Get
                ' Like ClaimBodyType, this goes straight to the field, which yields the same
                ' collection the ClaimCloseIssueTypes property returns.
                Return Me.m_ClaimCloseIssueTypes.ItemByKey( _
                Function(item As Objects.VersionData.ClaimCloseIssueType) _
                    item.ClaimCloseIssueTypeId = ClaimCloseIssueTypeId)
            End Get
        End Property

        Public ReadOnly Property ClaimClueDisps( _
                Optional ByVal editMode As Boolean = False) _
                As InsCollection(Of Objects.VersionData.ClaimClueDisp)
            Get
                Return Me.m_ClaimClueDisps
            End Get
        End Property

        Public ReadOnly Property ClaimClueDisp( _
            ByVal claimClueDispId As Integer) _
            As Objects.VersionData.ClaimClueDisp
            Get
                ' Matches ClaimClueDispId across every claim CLUE disposition item.
                Return Me.ClaimClueDisps.ItemByKey(Function(item As Objects.VersionData.ClaimClueDisp) _
                    item.ClaimClueDispId = claimClueDispId)
            End Get
        End Property

        ''' <summary>
        ''' Elements are ClaimConditionCategoryType items, although the property and its field use
        ''' the word Categories.
        ''' </summary>
        Public ReadOnly Property ClaimConditionCategories( _
            Optional ByVal editMode As Boolean = False) _
                As InsCollection(Of Objects.VersionData.ClaimConditionCategoryType)
            Get
                Return Me.m_ClaimConditionCategories
            End Get
        End Property

        Public ReadOnly Property ClaimConditionCategory( _
            ByVal claimConditionCategoryId As Integer) _
            As Objects.VersionData.ClaimConditionCategoryType
            Get
                ' The parameter is named claimConditionCategoryId but is compared with the item's
                ' ClaimConditionCategoryTypeId member.
                Return Me.ClaimConditionCategories.ItemByKey( _
                Function(item As Objects.VersionData.ClaimConditionCategoryType) _
                    item.ClaimConditionCategoryTypeId = claimConditionCategoryId)
            End Get
        End Property

        Public ReadOnly Property ClaimConditions( _
            Optional ByVal editMode As Boolean = False) _
            As InsCollection(Of Objects.VersionData.ClaimConditionType)
            Get
                Return Me.m_ClaimConditions
            End Get
        End Property

        ''' <summary>
        ''' Single-id lookup across all claim condition types, with no category restriction.
        ''' </summary>
        Public ReadOnly Property ClaimCondition( _
            ByVal claimConditionTypeId As Integer) _
            As Objects.VersionData.ClaimConditionType
            Get
                Return Me.ClaimConditions.ItemByKey( _
                Function(item As Objects.VersionData.ClaimConditionType) _
                    item.ClaimConditionTypeId = claimConditionTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Conditions whose ClaimConditionCategoryTypeId equals the argument.
        ''' ClaimConditionCategory keys on a member of the same name, so both getters use one
        ''' category id value.
        ''' </summary>
        Public ReadOnly Property ClaimConditionsByCategory( _
        ByVal claimConditionCategoryTypeId As Integer) _
        As InsCollection(Of Objects.VersionData.ClaimConditionType)
            Get
                ' The lambda parameter's type is inferred from the element type of
                ' ClaimConditions. This getter takes no editMode, so ClaimConditions is called
                ' with its default.
                Return Me.ClaimConditions.Filter( _
                Function(item) _
                    item.ClaimConditionCategoryTypeId = claimConditionCategoryTypeId)
            End Get
        End Property

        Public ReadOnly Property ClaimDenialReasons( _
            Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ClaimDenialReason)
            Get
                Return Me.m_ClaimDenialReasons
            End Get
        End Property

        Public ReadOnly Property ClaimDenialReason( _
                ByVal claimDenialReasonId As Integer) _
            As Objects.VersionData.ClaimDenialReason
            Get
                ' Matches ClaimDenialReasonId across all denial reasons.
                Return Me.ClaimDenialReasons.ItemByKey( _
            Function(item As Objects.VersionData.ClaimDenialReason) _
                item.ClaimDenialReasonId = claimDenialReasonId)
            End Get
        End Property

        Public ReadOnly Property ClaimFaults( _
                Optional ByVal editMode As Boolean = False) _
            As InsCollection(Of Objects.VersionData.ClaimFault)
            Get
                ' Returns m_ClaimFaults without the Me qualifier. It is the same instance field.
                Return m_ClaimFaults
            End Get
        End Property

        Public ReadOnly Property ClaimFault( _
            ByVal claimFaultId As Integer) _
            As Objects.VersionData.ClaimFault
            Get
                ' Scans all claim faults for the given ClaimFaultId.
                Return Me.ClaimFaults.ItemByKey(Function(item As Objects.VersionData.ClaimFault) item.ClaimFaultId = claimFaultId)
            End Get
        End Property

        ''' <summary>
        ''' Elements are of type ClaimForms, a plural name even for a single record. The collection
        ''' is returned unchanged from m_ClaimForms.
        ''' </summary>
        Public ReadOnly Property ClaimForms( _
        Optional ByVal editMode As Boolean = False) _
        As InsCollection(Of Objects.VersionData.ClaimForms)
            Get
                Return Me.m_ClaimForms
            End Get
        End Property

        Public ReadOnly Property ClaimForm( _
            ByVal claimFormsId As Integer) _
            As Objects.VersionData.ClaimForms
            Get
                ' Keyed on ClaimFormsId, matching the plural element type name, while the property
                ' itself is named ClaimForm.
                Return Me.ClaimForms.ItemByKey(Function(item As Objects.VersionData.ClaimForms) item.ClaimFormsId = claimFormsId)
            End Get
        End Property




#End Region
#End Region

    End Class
End Namespace
