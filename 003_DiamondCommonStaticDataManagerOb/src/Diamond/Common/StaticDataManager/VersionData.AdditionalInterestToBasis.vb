' Holds the per-version lookup tables of VersionData as read-only properties, mostly in pairs: a
' plural property returns a stored m_ collection, and a singular property finds one entry by id
' with an ItemByKey predicate over it. Automatic increase percents and auto symbols add narrowing
' steps. They filter by coverage code, and for symbols also by program type, before the id match.
' Auto symbols also offer empty-description, distinct-by-coverage and distinct-by-id views. Every
' getter only reads m_ fields and builds filtered results from them, so what callers see is
' whatever those fields hold at call time.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
   Inherits DataObjectBase

#Region " Properties "

#Region " AdditionalInterestType "

   ''' <summary>
   ''' Calls the plural AdditionalInterestTypes() with no arguments and returns the entry whose
   ''' AdditionalInterestTypeId equals the argument, so its result follows whatever that collection
   ''' holds.
   ''' </summary>
   Public ReadOnly Property AdditionalInterestType(ByVal additionalInterestTypeId As Integer) As Objects.VersionData.AdditionalInterestType
      Get
         Return Me.AdditionalInterestTypes().ItemByKey(Function(x) x.AdditionalInterestTypeId = additionalInterestTypeId)
      End Get
   End Property

#End Region
#Region " AdverseUnderwritingCode "

   ''' <summary>
   ''' Returns the m_AdverseUnderwritingCodes field as held, with no filtering or copying in this
   ''' getter; the singular lookup below reads through this property, so both see the same entries.
   ''' </summary>
   Public ReadOnly Property AdverseUnderwritingCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AdverseUnderwritingCode)
      Get
         Return m_AdverseUnderwritingCodes
      End Get
   End Property
   Public ReadOnly Property AdverseUnderwritingCode(ByVal adverseUnderwritingCodeId As Integer) As Objects.VersionData.AdverseUnderwritingCode
      Get
         ' ItemByKey receives a predicate rather than a key value, so the match is the entry
         ' satisfying the lambda; for example, argument 4 selects the entry whose
         ' AdverseUnderwritingCodeId is 4.
         Return Me.AdverseUnderwritingCodes().ItemByKey(Function(x) x.AdverseUnderwritingCodeId = adverseUnderwritingCodeId)
      End Get
   End Property

#End Region
#Region " AggregateLiabilityIncrementType "

   Public ReadOnly Property AggregateLiabilityIncrementTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AggregateLiabilityIncrementType)
      Get
         Return m_AggregateLiabilityIncrementTypes
      End Get
   End Property
   Public ReadOnly Property AggregateLiabilityIncrementType(ByVal aggregateLiabilityIncrementTypeId As Integer) As Objects.VersionData.AggregateLiabilityIncrementType
      Get
         ' The lambda parameter is typed explicitly here, while the other lookups let it be
         ' inferred; the comparison on AggregateLiabilityIncrementTypeId is the same either way.
         Return Me.AggregateLiabilityIncrementTypes().ItemByKey(Function(x As Objects.VersionData.AggregateLiabilityIncrementType) x.AggregateLiabilityIncrementTypeId = aggregateLiabilityIncrementTypeId)
      End Get
   End Property

#End Region
#Region " AircraftUseType "

   ''' <summary>
   ''' Returns m_AircraftUseTypes unchanged; AircraftUseType below searches this same collection.
   ''' </summary>
   Public ReadOnly Property AircraftUseTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AircraftUseType)
      Get
         Return m_AircraftUseTypes
      End Get
   End Property
   Public ReadOnly Property AircraftUseType(ByVal aircraftUseTypeId As Integer) As Objects.VersionData.AircraftUseType
      Get
         Return Me.AircraftUseTypes().ItemByKey(Function(x) x.AircraftUseTypeId = aircraftUseTypeId)
      End Get
   End Property

#End Region
#Region " AirportBusinessType "

   ''' <summary>
   ''' Unlike most pairs in this file, the singular lookup for this table reads the field directly
   ''' instead of going through this property; the result is the same because this getter returns
   ''' that field.
   ''' </summary>
   Public ReadOnly Property AirportBusinessTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AirportBusinessType)
      Get
         Return Me.m_AirportBusinessTypes
      End Get
   End Property
   Public ReadOnly Property AirportBusinessType(ByVal airportBusinessTypeId As Integer) As Objects.VersionData.AirportBusinessType
      Get
         ' Searches m_AirportBusinessTypes directly, matching on AirportBusinessTypeId.
         Return Me.m_AirportBusinessTypes.ItemByKey(Function(x) x.AirportBusinessTypeId = airportBusinessTypeId)
      End Get
   End Property

#End Region
#Region " AirportCategoryType "

   Public ReadOnly Property AirportCategoryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AirportCategoryType)
      Get
         Return Me.m_AirportCategoryTypes
      End Get
   End Property
   ''' <summary>
   ''' Reads m_AirportCategoryTypes directly, the same collection AirportCategoryTypes returns, so
   ''' both views agree.
   ''' </summary>
   Public ReadOnly Property AirportCategoryType(ByVal airportBusinessTypeId As Integer) As Objects.VersionData.AirportCategoryType
      Get
         ' The match is on the category entries' AirportCategoryTypeId.
         Return Me.m_AirportCategoryTypes.ItemByKey(Function(x) x.AirportCategoryTypeId = airportBusinessTypeId)
      End Get
   End Property

#End Region
#Region " AlarmGradeType "

   Public ReadOnly Property AlarmGradeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AlarmGradeType)
      Get
         Return m_AlarmGradeTypes
      End Get
   End Property
   ''' <summary>
   ''' The parameter has the same name as the member it is compared with; VB names are
   ''' case-insensitive, so in the lambda x.AlarmGradeTypeId is the entry's member and the bare
   ''' AlarmGradeTypeId binds to this parameter.
   ''' </summary>
   Public ReadOnly Property AlarmGradeType(ByVal AlarmGradeTypeId As Integer) As Objects.VersionData.AlarmGradeType
      Get
         Return Me.AlarmGradeTypes().ItemByKey(Function(x) x.AlarmGradeTypeId = AlarmGradeTypeId)
      End Get
   End Property

#End Region
#Region " AnnualIncomeType "

   Public ReadOnly Property AnnualIncomeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AnnualIncomeType)
      Get
         Return m_AnnualIncomeTypes
      End Get
   End Property
   Public ReadOnly Property AnnualIncomeType(ByVal AnnualIncomeTypeId As Integer) As Objects.VersionData.AnnualIncomeType
      Get
         ' Same name pattern as AlarmGradeType: the bare AnnualIncomeTypeId is the argument and
         ' x.AnnualIncomeTypeId is the entry's value.
         Return Me.AnnualIncomeTypes().ItemByKey(Function(x) x.AnnualIncomeTypeId = AnnualIncomeTypeId)
      End Get
   End Property

#End Region
#Region " AnnualReceiptsType "

   Public ReadOnly Property AnnualReceiptsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AnnualReceiptsType)
      Get
         Return m_AnnualReceiptsTypes
      End Get
   End Property
   Public ReadOnly Property AnnualReceiptsType(ByVal annualReceiptsTypeId As Integer) As Objects.VersionData.AnnualReceiptsType
      Get
         ' Matches the entry whose AnnualReceiptsTypeId equals the argument, searching the
         ' collection returned by AnnualReceiptsTypes().
         Return Me.AnnualReceiptsTypes().ItemByKey(Function(x) x.AnnualReceiptsTypeId = annualReceiptsTypeId)
      End Get
   End Property

#End Region
#Region " AntiLockType "

   Public ReadOnly Property AntiLockTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AntiLockType)
      Get
         Return m_AntiLockTypes
      End Get
   End Property
   Public ReadOnly Property AntiLockType(ByVal antiLockTypeId As Integer) As Objects.VersionData.AntiLockType
      Get
         ' Searches AntiLockTypes() for the entry whose AntiLockTypeId equals the argument.
         Return Me.AntiLockTypes().ItemByKey(Function(x) x.AntiLockTypeId = antiLockTypeId)
      End Get
   End Property

#End Region
#Region " AntiTheftType "

   Public ReadOnly Property AntiTheftTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AntiTheftType)
      Get
         Return m_AntiTheftTypes
      End Get
   End Property
   Public ReadOnly Property AntiTheftType(ByVal antiTheftTypeId As Integer) As Objects.VersionData.AntiTheftType
      Get
         ' Searches AntiTheftTypes() for the entry whose AntiTheftTypeId equals the argument.
         Return Me.AntiTheftTypes().ItemByKey(Function(x) x.AntiTheftTypeId = antiTheftTypeId)
      End Get
   End Property

#End Region
#Region " APlusClaimType "

   ''' <summary>
   ''' Callers reach m_APlusClaimTypes under the plural name APlusClaimsTypes, and the singular
   ''' APlusClaimType below reads through that name.
   ''' </summary>
   Public ReadOnly Property APlusClaimsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.APlusClaimType)
      Get
         Return m_APlusClaimTypes
      End Get
   End Property
   Public ReadOnly Property APlusClaimType(ByVal aPlusClaimTypeId As Integer) As Objects.VersionData.APlusClaimType
      Get
         Return Me.APlusClaimsTypes().ItemByKey(Function(x) x.APlusClaimTypeId = aPlusClaimTypeId)
      End Get
   End Property

#End Region
#Region " AppExcessRatesReason "

   Public ReadOnly Property AppExcessRatesReasons(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AppExcessRatesReason)
      Get
         Return m_AppExcessRatesReasons
      End Get
   End Property
   Public ReadOnly Property AppExcessRatesReason(ByVal appExcessRatesReasonId As Integer) As Objects.VersionData.AppExcessRatesReason
      Get
         ' Matches on AppExcessRatesReasonId within AppExcessRatesReasons().
         Return Me.AppExcessRatesReasons().ItemByKey(Function(x) x.AppExcessRatesReasonId = appExcessRatesReasonId)
      End Get
   End Property

#End Region
#Region " ApprovedFenceType "

   Public ReadOnly Property ApprovedFenceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ApprovedFenceType)
      Get
         Return m_ApprovedFenceTypes
      End Get
   End Property
   Public ReadOnly Property ApprovedFenceType(ByVal approvedFenceTypeId As Integer) As Objects.VersionData.ApprovedFenceType
      Get
         ' Matches on ApprovedFenceTypeId within ApprovedFenceTypes().
         Return Me.ApprovedFenceTypes().ItemByKey(Function(x) x.ApprovedFenceTypeId = approvedFenceTypeId)
      End Get
   End Property

#End Region
#Region " ArchitecturalStyleType "

   Public ReadOnly Property ArchitecturalStyleTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ArchitecturalStyleType)
      Get
         Return m_ArchitecturalStyleTypes
      End Get
   End Property
   Public ReadOnly Property ArchitecturalStyleType(ByVal architecturalstyletypeid As Integer) As Objects.VersionData.ArchitecturalStyleType
      Get
         ' The all-lowercase parameter still binds correctly, since VB identifiers are
         ' case-insensitive; it is compared with each entry's ArchitecturalStyleTypeId.
         Return Me.ArchitecturalStyleTypes().ItemByKey(Function(x) x.ArchitecturalStyleTypeId = architecturalstyletypeid)
      End Get
   End Property

#End Region
#Region " ASLType "

   Public ReadOnly Property ASLTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ASLType)
      Get
         Return m_ASLTypes
      End Get
   End Property
   Public ReadOnly Property ASLType(ByVal aslTypeId As Integer) As Objects.VersionData.ASLType
      Get
         ' Matches on ASLTypeId within ASLTypes().
         Return Me.ASLTypes().ItemByKey(Function(x) x.ASLTypeId = aslTypeId)
      End Get
   End Property

#End Region
#Region " AuditFrequencyType "

   Public ReadOnly Property AuditFrequencyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AuditFrequencyType)
      Get
         Return m_AuditFrequencyTypes
      End Get
   End Property
   Public ReadOnly Property AuditFrequencyType(ByVal AuditFrequencyTypeId As Integer) As Objects.VersionData.AuditFrequencyType
      Get
         ' As with AlarmGradeType, the parameter shares the member's name and the lambda compares
         ' the entry's value with the argument.
         Return Me.AuditFrequencyTypes().ItemByKey(Function(x) x.AuditFrequencyTypeId = AuditFrequencyTypeId)
      End Get
   End Property

#End Region
#Region " AuditType "

   Public ReadOnly Property AuditTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AuditType)
      Get
         Return m_AuditTypes
      End Get
   End Property
   Public ReadOnly Property AuditType(ByVal AuditTypeId As Integer) As Objects.VersionData.AuditType
      Get
         ' Matches the entry whose AuditTypeId equals the argument.
         Return Me.AuditTypes().ItemByKey(Function(x) x.AuditTypeId = AuditTypeId)
      End Get
   End Property

#End Region
#Region " AutoCoverageType "

   Public ReadOnly Property AutoCoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoCoverageType)
      Get
         Return m_AutoCoverageTypes
      End Get
   End Property
   Public ReadOnly Property AutoCoverageType(ByVal AutoCoverageTypeId As Integer) As Objects.VersionData.AutoCoverageType
      Get
         ' Matches the entry whose AutoCoverageTypeId equals the argument.
         Return Me.AutoCoverageTypes().ItemByKey(Function(x) x.AutoCoverageTypeId = AutoCoverageTypeId)
      End Get
   End Property

#End Region
#Region " AutomaticIncrease "

   Public ReadOnly Property AutomaticIncreases(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutomaticIncrease)
      Get
         Return m_AutomaticIncreases
      End Get
   End Property
   Public ReadOnly Property AutomaticIncrease(ByVal AutomaticIncreaseId As Integer) As Objects.VersionData.AutomaticIncrease
      Get
         ' Matches the entry whose AutomaticIncreaseId equals the argument within
         ' AutomaticIncreases().
         Return Me.AutomaticIncreases().ItemByKey(Function(x) x.AutomaticIncreaseId = AutomaticIncreaseId)
      End Get
   End Property

#End Region
#Region " AutomaticIncreasePercentType "

   ''' <summary>
   ''' The unfiltered table; the coverage-code overload below builds its subsets from this one.
   ''' </summary>
   Public ReadOnly Property AutomaticIncreasePercentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutomaticIncreasePercentType)
      Get
         Return m_AutomaticIncreasePercentTypes
      End Get
   End Property
   ''' <summary>
   ''' An overload keyed by coverage code: it returns a new filtered collection of only the entries
   ''' for that code rather than the stored field.
   ''' </summary>
   Public ReadOnly Property AutomaticIncreasePercentTypes(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutomaticIncreasePercentType)
      Get
         ' Passing the Boolean False selects the editMode overload, because it matches Boolean
         ' exactly while the other overload needs an Integer, so the full table is filtered; for
         ' example, coverageCodeId 5 keeps only entries whose CoverageCodeId is 5.
         Return AutomaticIncreasePercentTypes(False).Filter(Function(x) x.CoverageCodeId = coverageCodeId)
      End Get
   End Property
   Public ReadOnly Property AutomaticIncreasePercentType(ByVal coverageCodeId As Integer, ByVal AutomaticIncreasePercentTypeId As Integer) As Objects.VersionData.AutomaticIncreasePercentType
      Get
         ' Narrows by coverage code first, so an id is only found among that coverage's percents.
         Dim autoIncreasePercents As InsCollection(Of Objects.VersionData.AutomaticIncreasePercentType) = AutomaticIncreasePercentTypes(coverageCodeId, False)
         ' Guards both a Nothing result and an empty subset before searching, so a coverage code
         ' with no percents yields Nothing here without calling ItemByKey.
         If autoIncreasePercents IsNot Nothing AndAlso autoIncreasePercents.Count > 0 Then
            Return autoIncreasePercents.ItemByKey(Function(x) x.AutomaticIncreasePercentTypeId = AutomaticIncreasePercentTypeId)
         End If
         Return Nothing
      End Get
   End Property

#End Region
#Region " AutoSymbolType "

   ''' <summary>
   ''' Takes the entries for one coverage code and keeps those whose Description has length 0;
   ''' Description is read with .Length directly, so every entry in that coverage subset needs a
   ''' non-Nothing Description.
   ''' </summary>
   Public ReadOnly Property AutoSymbolTypesFilteredByZeroLength(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         Return Me.AutoSymbolTypes(coverageCodeId).Filter(Function(x) x.Description.Length < 1)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypesWithOutCoverageCodeIdSpecified(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' The literal 0 is an Integer, so this calls the coverageCodeId overload rather than the
         ' editMode one, returning the symbols whose CoverageCodeId is 0.
         Return Me.AutoSymbolTypes(0)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypesWithOutCoverageCodeIdSpecifiedFilteredByProgramType(ByVal programTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Same coverage code 0 convention, combined with a program type; for example,
         ' programTypeId 2 keeps entries with CoverageCodeId 0 and ProgramTypeId 2.
         Return Me.AutoSymbolTypesFilteredByCoverageCodeProgramType(0, programTypeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         Return m_AutoSymbolTypes
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypes(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Builds a new filtered collection from m_AutoSymbolTypes on each call instead of
         ' returning the field.
         Return m_AutoSymbolTypes.Filter(Function(x) x.CoverageCodeId = coverageCodeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolType(ByVal coverageCodeId As Integer, ByVal autoSymbolTypeId As Integer) As Objects.VersionData.AutoSymbolType
      Get
         ' Filtering by coverage before the id match lets the same AutoSymbolTypeId exist under
         ' several coverage codes, which the distinct views below also allow for, and still
         ' resolve to one entry.
         Return Me.AutoSymbolTypes(coverageCodeId).ItemByKey(Function(x) x.AutoSymbolTypeId = autoSymbolTypeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypesFilteredByProgramType(ByVal programTypeId As Integer) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Filters by ProgramTypeId alone, across all coverage codes.
         Return m_AutoSymbolTypes.Filter(Function(x) x.ProgramTypeId = programTypeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypesFilteredByAutoSymbolTypeId(ByVal autoSymbolTypeId As Integer) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Returns every entry carrying this AutoSymbolTypeId, one per coverage or program
         ' combination that has it, as a collection rather than a single item.
         Return m_AutoSymbolTypes.Filter(Function(x) x.AutoSymbolTypeId = autoSymbolTypeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypesFilteredByCoverageCodeProgramType(ByVal coverageCodeId As Integer, ByVal programTypeId As Integer) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Both conditions must hold; AndAlso skips the program type test once the coverage code
         ' differs.
         Return m_AutoSymbolTypes.Filter(Function(x) x.CoverageCodeId = coverageCodeId AndAlso x.ProgramTypeId = programTypeId)
      End Get
   End Property
   Public ReadOnly Property AutoSymbolTypeFilteredByCoverageCodeProgramType(ByVal coverageCodeId As Integer, ByVal programTypeId As Integer, ByVal autoSymbolTypeId As Integer) As Objects.VersionData.AutoSymbolType
      Get
         ' Narrows to the coverage and program pair first, then picks the id within that subset.
         Return Me.AutoSymbolTypesFilteredByCoverageCodeProgramType(coverageCodeId, programTypeId).ItemByKey(Function(x) x.AutoSymbolTypeId = autoSymbolTypeId)
      End Get
   End Property

   Public ReadOnly Property AutoSymbolTypeCoverageCodeIdsDistinct() As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' Keeps one entry per CoverageCodeId, with equality and hash both taken from that one
         ' field so that entries treated as equal also hash alike; for example, entries with
         ' coverage codes 3, 3 and 7 reduce to two entries.
         Return m_AutoSymbolTypes.FilterDistinct(Function(x, y) x.CoverageCodeId = y.CoverageCodeId, Function(x) x.CoverageCodeId.GetHashCode)
      End Get
   End Property

   Public ReadOnly Property AutoSymbolTypesDistinct(Optional ByVal includeSymbolsWithUserRequiredDescription As Boolean = True) As InsCollection(Of Objects.VersionData.AutoSymbolType)
      Get
         ' When True, every symbol takes part in the dedupe, including those flagged
         ' ShouldSpecifyDescription.
         If includeSymbolsWithUserRequiredDescription Then
            ' One entry per AutoSymbolTypeId, with the hash taken from the same field the equality
            ' compares.
            Return m_AutoSymbolTypes.FilterDistinct(Function(x, y) x.AutoSymbolTypeId = y.AutoSymbolTypeId, Function(x) x.AutoSymbolTypeId.GetHashCode)
         Else
            ' Flagged entries are dropped before the dedupe, so an id with both flagged and
            ' unflagged entries survives through an unflagged one; deduping first could keep a
            ' flagged entry and then lose the id entirely.
            Return m_AutoSymbolTypes.Filter(Function(x) x.ShouldSpecifyDescription = False).FilterDistinct(Function(x, y) x.AutoSymbolTypeId = y.AutoSymbolTypeId, Function(x) x.AutoSymbolTypeId.GetHashCode)
         End If
      End Get
   End Property

#End Region
#Region " BasicGroupIIRateType "

   Public ReadOnly Property BasicGroupIIRateTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.BasicGroupIIRateType)
      Get
         Return m_BasicGroupIIRateTypes
      End Get
   End Property
   Public ReadOnly Property BasicGroupIIRateType(ByVal basicGroupIIRateTypeId As Integer) As Objects.VersionData.BasicGroupIIRateType
      Get
         ' Matches on BasicGroupIIRateTypeId within BasicGroupIIRateTypes().
         Return Me.BasicGroupIIRateTypes().ItemByKey(Function(x) x.BasicGroupIIRateTypeId = basicGroupIIRateTypeId)
      End Get
   End Property

#End Region
#Region " BasicGroupIISymbolType "

   Public ReadOnly Property BasicGroupIISymbolTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.BasicGroupIISymbolType)
      Get
         Return m_BasicGroupIISymbolTypes
      End Get
   End Property
   Public ReadOnly Property BasicGroupIISymbolType(ByVal basicGroupIISymbolTypeId As Integer) As Objects.VersionData.BasicGroupIISymbolType
      Get
         ' Matches on BasicGroupIISymbolTypeId within BasicGroupIISymbolTypes().
         Return Me.BasicGroupIISymbolTypes().ItemByKey(Function(x) x.BasicGroupIISymbolTypeId = basicGroupIISymbolTypeId)
      End Get
   End Property

#End Region
#Region " BasicGroupIITerritoryType "

   Public ReadOnly Property BasicGroupIITerritoryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.BasicGroupIITerritoryType)
      Get
         Return m_BasicGroupIITerritoryTypes
      End Get
   End Property
   Public ReadOnly Property BasicGroupIITerritoryType(ByVal basicGroupIITerritoryTypeId As Integer) As Objects.VersionData.BasicGroupIITerritoryType
      Get
         ' Matches on BasicGroupIITerritoryTypeId within BasicGroupIITerritoryTypes().
         Return Me.BasicGroupIITerritoryTypes().ItemByKey(Function(x) x.BasicGroupIITerritoryTypeId = basicGroupIITerritoryTypeId)
      End Get
   End Property

#End Region
#Region " BasisType "

   Public ReadOnly Property BasisTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.BasisType)
      Get
         Return m_BasisTypes
      End Get
   End Property
   Public ReadOnly Property BasisType(ByVal basisTypeId As Integer) As Objects.VersionData.BasisType
      Get
         ' Matches the entry whose BasisTypeId equals the argument, searching the collection
         ' BasisTypes() returns.
         Return Me.BasisTypes().ItemByKey(Function(x) x.BasisTypeId = basisTypeId)
      End Get
   End Property

#End Region

#End Region

End Class
End Namespace
