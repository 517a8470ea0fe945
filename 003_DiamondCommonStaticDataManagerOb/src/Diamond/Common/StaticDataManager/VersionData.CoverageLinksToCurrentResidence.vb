' Gives read-only access to this version's cached reference collections for coverage, credit, CTR
' breakout and current residence data, all held in m_ fields of the partial VersionData class.
' Each plural property returns a collection, and each singular property finds one item in it by
' key through ItemByKey. Coverage limits differ: they are first filtered by UserCategoryId, and
' every per-code or per-limit lookup goes through that filtered view. The base-code variants first
' turn a base coverage code into this version's coverage code, then reuse the per-code lookups.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

#Region " Properties "


#Region " CoverageCodeCoverageTypeLink Collection "
    ''' <summary>
    ''' Uses Filter rather than ItemByKey, so it returns every link for the coverage code, and an
    ''' empty collection when none match.
    ''' </summary>
    Public ReadOnly Property CoverageCodeCoverageTypeLinks(ByVal coverageCodeId As Integer) As InsCollection(Of CoverageCodeCoverageTypeLink)
        Get
            Return m_CoverageCodeCoverageTypeLinks.Filter(Function(x) x.CoverageCodeId = coverageCodeId)
        End Get
    End Property
#End Region


#Region " CoverageCodeVersionIncludedLimit Collection "
    Public ReadOnly Property CoverageCodeVersionIncludedLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageCodeVersionIncludedLimit)
        Get
            Return m_CoverageCodeVersionIncludedLimits
        End Get
    End Property

    Public ReadOnly Property CoverageCodeVersionIncludedLimit(ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal coverageCodeVersionId As Integer) As CoverageCodeVersionIncludedLimit
        Get
            ' The key has three parts, so all three ids must match. Two rows that share an
            ' exposure and grouping but differ in coverage code version are distinct entries.
            Return CoverageCodeVersionIncludedLimits.ItemByKey(Function(bo) bo.CoverageExposureId = coverageExposureId AndAlso bo.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso bo.CoverageCodeVersionId = coverageCodeVersionId)
        End Get
    End Property
#End Region


#Region " CoverageFormType Collection "
    Public ReadOnly Property CoverageFormTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageFormType)
        Get
            Return m_CoverageFormTypes
        End Get
    End Property

    Public ReadOnly Property CoverageFormType(ByVal coverageFormTypeId As Integer) As CoverageFormType
        Get
            ' Like the other singular lookups, this searches the full backing collection returned
            ' by the plural property.
            Return CoverageFormTypes.ItemByKey(Function(bo) bo.CoverageFormTypeId = coverageFormTypeId)
        End Get
    End Property
#End Region


#Region " CoverageLimit Collection "
    Public ReadOnly Property CoverageLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageLimit)
        Get
            Dim limits = New InsCollection(Of CoverageLimit)
            ' Agency users lose limits flagged HideForAgencyUser, and employee users lose those
            ' flagged HideForEmployeeUser. For example, a limit with only HideForAgencyUser set is
            ' dropped for an agency user but kept for an employee. Any other category gets the
            ' backing collection itself, not a filtered copy.
            Select Case UserCategoryId
                Case Diamond.Common.Enums.Security.UserCategory.Agency
                    limits = m_CoverageLimits.Filter(Function(x) Not x.HideForAgencyUser)
                Case Diamond.Common.Enums.Security.UserCategory.Employee
                    limits = m_CoverageLimits.Filter(Function(x) Not x.HideForEmployeeUser)
                Case Else
                    limits = m_CoverageLimits
            End Select
            Return limits
        End Get
    End Property

    Public ReadOnly Property CoverageLimits(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageLimit)
        Get
            ' Starts from the user-filtered view, so the per-code list never contains a limit
            ' hidden for the current user category.
            Return Me.CoverageLimits.Filter(Function(bo) bo.CoverageCodeId = coverageCodeId)
        End Get
    End Property

    Public ReadOnly Property CoverageLimitsUsingBaseCoverageCode(ByVal baseCoverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageLimit)
        Get
            ' Passes Nothing as the second argument. The resolved id then feeds the ordinary
            ' per-code lookup, so the user-category filtering still applies.
            Dim coverageCode As Integer = CoverageCodeIdUsingBaseCoverageCode(baseCoverageCodeId, Nothing)
            Return CoverageLimits(coverageCode, editMode)
        End Get
    End Property

    Public ReadOnly Property CoverageLimit(ByVal coverageCodeId As Integer, ByVal coverageLimitId As Integer) As CoverageLimit
        Get
            ' The search covers only this code's filtered limits. A limit id that belongs to
            ' another coverage code, or is hidden for this user, gets whatever ItemByKey returns
            ' when nothing matches.
            Return CoverageLimits(coverageCodeId).ItemByKey(Function(bo) bo.CoverageLimitId = coverageLimitId)
        End Get
    End Property

    Public ReadOnly Property CoverageLimitUsingBaseCoverageCodeId(ByVal baseCoverageCodeId As Integer, ByVal coverageLimitId As Integer) As CoverageLimit
        Get
            Dim coverageCode As Integer = CoverageCodeIdUsingBaseCoverageCode(baseCoverageCodeId, Nothing)
            ' Same resolution as CoverageLimitsUsingBaseCoverageCode, followed by the single-limit
            ' lookup inside the resolved code's filtered limits.
            Return CoverageLimit(coverageCode, coverageLimitId)
        End Get
    End Property

#End Region


#Region " CoverageType Collection "
    Public ReadOnly Property CoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CoverageType)
        Get
            Return m_CoverageTypes
        End Get
    End Property

    Public ReadOnly Property CoverageType(ByVal coverageTypeId As Integer) As CoverageType
        Get
            ' Keyed on CoverageTypeId alone, so one id identifies one coverage type across the
            ' whole version.
            Return CoverageTypes.ItemByKey(Function(bo) bo.CoverageTypeId = coverageTypeId)
        End Get
    End Property
#End Region


#Region " CreditFactorType Collection "
    Public ReadOnly Property CreditFactorTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CreditFactorType)
        Get
            Return m_CreditFactorTypes
        End Get
    End Property

    Public ReadOnly Property CreditFactorType(ByVal creditFactorTypeId As Integer) As CreditFactorType
        Get
            Return CreditFactorTypes.ItemByKey(Function(bo) bo.CreditFactorTypeId = creditFactorTypeId)
        End Get
    End Property
#End Region


#Region " CreditScoreLookup Collection "
    Public ReadOnly Property CreditScoreLookups(Optional ByVal editMode As Boolean = False) As InsCollection(Of CreditScoreLookup)
        Get
            Return m_CreditScoreLookups
        End Get
    End Property

    Public ReadOnly Property CreditScoreLookup(ByVal creditScoreLookupId As Integer) As CreditScoreLookup
        Get
            ' Looks up by the lookup row's own id, not by a score value.
            Return CreditScoreLookups.ItemByKey(Function(bo) bo.CreditScoreLookupId = creditScoreLookupId)
        End Get
    End Property
#End Region


#Region " CreditScoreRequired Collection "
    Public ReadOnly Property CreditScoreRequireds(Optional ByVal editMode As Boolean = False) As InsCollection(Of CreditScoreRequired)
        Get
            Return m_CreditScoreRequireds
        End Get
    End Property

    Public ReadOnly Property CreditScoreRequired(ByVal creditScoreRequiredId As Integer) As CreditScoreRequired
        Get
            Return CreditScoreRequireds.ItemByKey(Function(bo) bo.CreditScoreRequiredId = creditScoreRequiredId)
        End Get
    End Property
#End Region


#Region " CTRBreakoutType Collection "
    Public ReadOnly Property CTRBreakoutTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CTRBreakoutType)
        Get
            Return m_CTRBreakoutTypes
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other lookups here, this key is a Byte, so callers holding an Integer id must
    ''' convert it first.
    ''' </summary>
    Public ReadOnly Property CTRBreakoutType(ByVal ctrBreakoutTypeId As Byte) As CTRBreakoutType
        Get
            Return CTRBreakoutTypes.ItemByKey(Function(bo) bo.CTRBreakoutTypeId = ctrBreakoutTypeId)
        End Get
    End Property
#End Region


#Region " CurrentResidenceType Collection "
    Public ReadOnly Property CurrentResidenceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CurrentResidenceType)
        Get
            Return m_CurrentResidenceTypes
        End Get
    End Property

    Public ReadOnly Property CurrentResidenceType(ByVal currentResidenceTypeId As Integer) As CurrentResidenceType
        Get
            ' Searches the unfiltered residence types; user category has no effect on this lookup.
            Return CurrentResidenceTypes.ItemByKey(Function(bo) bo.CurrentResidenceTypeId = currentResidenceTypeId)
        End Get
    End Property
#End Region

#End Region

End Class
End Namespace
