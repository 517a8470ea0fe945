Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Diary
Imports Diamond.Common.StaticDataManager
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects.Policy
Imports Extensions = Diamond.Common.Objects.Extensions

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

#Region " Collection Properties "



#Region "StaticDataConfigurationTypeExclusionVersions"


#Region "collection property"
    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersion based on the companyStateLobId, startDate, endDate
    ''' </summary>
    ''' <param name="image"></param>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions(image As Diamond.Common.Objects.Policy.Image) As InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
        Get
            ' A missing image or one without a saved version (VersionId <= 0) yields an empty
            ' collection rather than Nothing, so callers can enumerate or count the result without
            ' a null check.
            If (image Is Nothing OrElse image.VersionId <= 0) Then Return New InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
            ' The company/state/LOB comes from the image's own version unless the image has
            ' package parts.
            Dim companyStateLobId = Me.Version(image.VersionId).CompanyStateLobId
            ' When package parts exist, the first part's version decides the company/state/LOB and
            ' replaces the image's own value, so every exclusion lookup for a package uses that
            ' first part's state and line of business.
            If (image.PackageParts IsNot Nothing AndAlso image.PackageParts.Count > 0) Then
                companyStateLobId = Me.Version(image.PackageParts(CInt(0)).VersionId).CompanyStateLobId
            End If
            ' Only the transaction effective date affects which rows are returned, because the
            ' overload below filters on startDate alone.
            Return Me.StaticDataConfigurationTypeExclusionVersions(companyStateLobId, image.TransactionEffectiveDate, image.TransactionExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersion based on the companyStateLobId, startDate, endDate
    ''' </summary>
    ''' <param name="companyStateLobId"></param>
    ''' <param name="startDate"></param>
    ''' <param name="endDate"></param>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions(companyStateLobId As Integer, startDate As Date, endDate As Date) As InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
        Get
            ' A row applies when startDate falls in the half-open range [ConfigurationStartDate, ConfigurationEndDate). For
            ' example, a row running 1/1 to 7/1 matches a startDate of 1/1 or 6/30 but not 7/1.
            ' The endDate argument is not part of this test.
            Return Me.StaticDataConfigurationTypeExclusionVersions.Filter(
              Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                          startDate >= x.ConfigurationStartDate AndAlso startDate < x.ConfigurationEndDate)
        End Get
    End Property

    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersion of a specific config type id and config level Id based on the companyStateLobId, startDate, endDate
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions(staticDataConfigurationTypeId As Integer, staticDataConfigurationLevelId As Integer, image As Diamond.Common.Objects.Policy.Image) As InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
        Get
            ' This is the same guard and package-part rule as the Image overload without type and
            ' level. Keep the three image-based overloads in step so that they resolve the same
            ' company/state/LOB for the same policy.
            If (image Is Nothing OrElse image.VersionId <= 0) Then Return New InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
            ' The image's own version is the default source of the company/state/LOB.
            Dim companyStateLobId = Me.Version(image.VersionId).CompanyStateLobId
            ' The first package part, when present, takes precedence over the image's own version.
            If (image.PackageParts IsNot Nothing AndAlso image.PackageParts.Count > 0) Then
                companyStateLobId = Me.Version(image.PackageParts(CInt(0)).VersionId).CompanyStateLobId
            End If
            Return Me.StaticDataConfigurationTypeExclusionVersions(staticDataConfigurationTypeId, staticDataConfigurationLevelId, companyStateLobId, image.TransactionEffectiveDate, image.TransactionExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersion of a specific config type id and config level Id based on the companyStateLobId, startDate, endDate
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions(staticDataConfigurationTypeId As Integer, staticDataConfigurationLevelId As Integer, image As Diamond.Common.Objects.Policy.ReadOnlyImage) As InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
        Get
            ' This ReadOnlyImage overload repeats the Image overload exactly. A change to how the
            ' company/state/LOB is chosen has to be made in both.
            If (image Is Nothing OrElse image.VersionId <= 0) Then Return New InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
            Dim companyStateLobId = Me.Version(image.VersionId).CompanyStateLobId
            ' The first package part, when present, takes precedence over the image's own version,
            ' as in the Image overloads.
            If (image.PackageParts IsNot Nothing AndAlso image.PackageParts.Count > 0) Then
                companyStateLobId = Me.Version(image.PackageParts(CInt(0)).VersionId).CompanyStateLobId
            End If
            Return Me.StaticDataConfigurationTypeExclusionVersions(staticDataConfigurationTypeId, staticDataConfigurationLevelId, companyStateLobId, image.TransactionEffectiveDate, image.TransactionExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersion of a specific config type id and config level Id based on the companyStateLobId, startDate, endDate
    ''' </summary>
    ''' <param name="staticDataConfigurationTypeId"></param>
    ''' <param name="staticDataConfigurationLevelId"></param>
    ''' <param name="companyStateLobId"></param>
    ''' <param name="startDate"></param>
    ''' <param name="endDate"></param>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersions(staticDataConfigurationTypeId As Integer, staticDataConfigurationLevelId As Integer, companyStateLobId As Integer, startDate As Date, endDate As Date) As InsCollection(Of StaticDataConfigurationTypeExclusionVersion)
        Get
            ' All three keys must match exactly. The date test is the same half-open [ConfigurationStartDate,
            ' ConfigurationEndDate) check on startDate alone, so a row ending on the transaction effective date
            ' is not returned.
            Return Me.StaticDataConfigurationTypeExclusionVersions.Filter(
                 Function(x) x.StaticDataConfigurationTypeId = staticDataConfigurationTypeId AndAlso x.StaticDataConfigurationLevelId = staticDataConfigurationLevelId AndAlso x.CompanyStateLobId = companyStateLobId AndAlso
                 startDate >= x.ConfigurationStartDate AndAlso startDate < x.ConfigurationEndDate)
        End Get
    End Property
#End Region

#End Region

#Region "StaticDataConfigurationTypeExclusionVersionDetails"


#Region "collection property"
    ''' <summary>
    ''' Each table below is created empty on first read of its property. The public getters
    ''' therefore never return Nothing, even before any data has been loaded into them.
    ''' </summary>

    ''' <summary>
    ''' Holds all StaticDataConfigurationTypeExclusionVersionDetail in the StaticDataConfigurationTypeExclusionVersionDetails collection.
    ''' </summary>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersionDetails() As InsCollection(Of StaticDataConfigurationTypeExclusionVersionDetail)
        Get
            If m_StaticDataConfigurationTypeExclusionVersionDetails Is Nothing Then
                m_StaticDataConfigurationTypeExclusionVersionDetails = New InsCollection(Of StaticDataConfigurationTypeExclusionVersionDetail)
            End If
            Return m_StaticDataConfigurationTypeExclusionVersionDetails
        End Get
    End Property

    ''' <summary>
    ''' get list of StaticDataConfigurationTypeExclusionVersionDetail based on the configurationTypeExclusionVersionId
    ''' </summary>
    ''' <param name="staticDataConfigurationTypeExclusionVersionId"></param>
    ''' <returns></returns>
    Public ReadOnly Property StaticDataConfigurationTypeExclusionVersionDetails(staticDataConfigurationTypeExclusionVersionId As Integer) As InsCollection(Of StaticDataConfigurationTypeExclusionVersionDetail)
        Get
            ' This returns the detail rows of one exclusion version. An id that matches nothing
            ' gives whatever Filter returns for no hits, not an error.
            Return Me.StaticDataConfigurationTypeExclusionVersionDetails.Filter(Function(x) x.StaticDataConfigurationTypeExclusionVersionId = staticDataConfigurationTypeExclusionVersionId)
        End Get
    End Property
#End Region

#End Region


#Region "Suffix"


#Region "collection property"

    ''' <summary>
    ''' Holds all [Suffix] in the [Suffix] collection.
    ''' </summary>
    Public ReadOnly Property Suffixes() As InsCollection(Of [Suffix])
        Get
            If m_Suffixes Is Nothing Then
                m_Suffixes = New InsCollection(Of [Suffix])
            End If
            Return m_Suffixes
        End Get
    End Property

    ''' <summary>
    ''' Returns [Suffix] based on the suffixId
    ''' </summary>
    Public ReadOnly Property [Suffix](suffixId As Integer) As [Suffix]
        Get
            ' The lookup is by SuffixId only. The same one-key ItemByKey pattern is used by the
            ' single-item lookups below.
            Return Me.Suffixes.ItemByKey(Function(x) x.SuffixId = suffixId)
        End Get
    End Property
#End Region

#End Region


#Region "TaxCodeAddressMatchType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeAddressMatchType in the TaxCodeAddressMatchType collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeAddressMatchTypes() As InsCollection(Of TaxCodeAddressMatchType)
        Get
            If m_TaxCodeAddressMatchTypes Is Nothing Then
                m_TaxCodeAddressMatchTypes = New InsCollection(Of TaxCodeAddressMatchType)
            End If
            Return m_TaxCodeAddressMatchTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeAddressMatchType based on the taxCodeAddressMatchTypeId
    ''' </summary>
    Public ReadOnly Property TaxCodeAddressMatchType(taxCodeAddressMatchTypeId As Integer) As TaxCodeAddressMatchType
        Get
            Return Me.TaxCodeAddressMatchTypes.ItemByKey(Function(x) x.TaxCodeAddressMatchTypeId = taxCodeAddressMatchTypeId)
        End Get
    End Property
#End Region
#End Region

#Region "TaxCodeCountyFIPS"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeCountyFIPS in the TaxCodeCountyFIPS collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeCountyFIPSes() As InsCollection(Of TaxCodeCountyFIPS)
        Get
            If m_TaxCodeCountyFIPSes Is Nothing Then
                m_TaxCodeCountyFIPSes = New InsCollection(Of TaxCodeCountyFIPS)
            End If
            Return m_TaxCodeCountyFIPSes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeCountyFIPS based on the taxCodeCountyFIPSCode
    ''' </summary>
    Public ReadOnly Property TaxCodeCountyFIPS(taxCodeCountyFIPSCode As Integer) As TaxCodeCountyFIPS
        Get
            ' The key here is the FIPS code itself, not a surrogate id.
            Return Me.TaxCodeCountyFIPSes.ItemByKey(Function(x) x.TaxCodeCountyFIPSCode = taxCodeCountyFIPSCode)
        End Get
    End Property
#End Region
#End Region


#Region "TaxCodeKYFootnoteType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeKYFootnoteType in the TaxCodeKYFootnoteType collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeKYFootnoteTypes() As InsCollection(Of TaxCodeKYFootnoteType)
        Get
            If m_TaxCodeKYFootnoteTypes Is Nothing Then
                m_TaxCodeKYFootnoteTypes = New InsCollection(Of TaxCodeKYFootnoteType)
            End If
            Return m_TaxCodeKYFootnoteTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeKYFootnoteType based on the taxCodeKYFootnoteTypeId
    ''' </summary>
    Public ReadOnly Property TaxCodeKYFootnoteType(taxCodeKYFootnoteTypeId As Integer) As TaxCodeKYFootnoteType
        Get
            Return Me.TaxCodeKYFootnoteTypes.ItemByKey(Function(x) x.TaxCodeKYFootnoteTypeId = taxCodeKYFootnoteTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeKYFootnoteType based on the footNoteCode
    ''' </summary>
    Public ReadOnly Property TaxCodeKYFootnoteType(footNoteCode As String) As TaxCodeKYFootnoteType
        Get
            ' This uses a plain string equality on FootNoteCode, so the caller has to pass the
            ' code with the same case and spacing as stored.
            Return Me.TaxCodeKYFootnoteTypes.ItemByKey(Function(x) x.FootNoteCode = footNoteCode)
        End Get
    End Property
#End Region
#End Region


#Region "TaxCodeKYProductType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeKYProductType in the TaxCodeKYProductType collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeKYProductTypes() As InsCollection(Of TaxCodeKYProductType)
        Get
            If m_TaxCodeKYProductTypes Is Nothing Then
                m_TaxCodeKYProductTypes = New InsCollection(Of TaxCodeKYProductType)
            End If
            Return m_TaxCodeKYProductTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeKYProductType based on the taxCodeKYProductTypeId
    ''' </summary>
    Public ReadOnly Property TaxCodeKYProductType(taxCodeKYProductTypeId As Integer) As TaxCodeKYProductType
        Get
            Return Me.TaxCodeKYProductTypes.ItemByKey(Function(x) x.TaxCodeKYProductTypeId = taxCodeKYProductTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TaxCodeKYType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeKYType in the TaxCodeKYType collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeKYTypes() As InsCollection(Of TaxCodeKYType)
        Get
            If m_TaxCodeKYTypes Is Nothing Then
                m_TaxCodeKYTypes = New InsCollection(Of TaxCodeKYType)
            End If
            Return m_TaxCodeKYTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeKYType based on the taxCodeKYTypeId
    ''' </summary>
    Public ReadOnly Property TaxCodeKYType(taxCodeKYTypeId As Integer) As TaxCodeKYType
        Get
            Return Me.TaxCodeKYTypes.ItemByKey(Function(x) x.TaxCodeKYTypeId = taxCodeKYTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TaxCodeStreetNumberType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxCodeStreetNumberType in the TaxCodeStreetNumberType collection.
    ''' </summary>
    Public ReadOnly Property TaxCodeStreetNumberTypes() As InsCollection(Of TaxCodeStreetNumberType)
        Get
            If m_TaxCodeStreetNumberTypes Is Nothing Then
                m_TaxCodeStreetNumberTypes = New InsCollection(Of TaxCodeStreetNumberType)
            End If
            Return m_TaxCodeStreetNumberTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxCodeStreetNumberType based on the taxCodeStreetNumberTypeId
    ''' </summary>
    Public ReadOnly Property TaxCodeStreetNumberType(taxCodeStreetNumberTypeId As Integer) As TaxCodeStreetNumberType
        Get
            Return Me.TaxCodeStreetNumberTypes.ItemByKey(Function(x) x.TaxCodeStreetNumberTypeId = taxCodeStreetNumberTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TaxMunicipalityType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxMunicipalityType in the TaxMunicipalityType collection.
    ''' </summary>
    Public ReadOnly Property TaxMunicipalityTypes() As InsCollection(Of TaxMunicipalityType)
        Get
            If m_TaxMunicipalityTypes Is Nothing Then
                m_TaxMunicipalityTypes = New InsCollection(Of TaxMunicipalityType)
            End If
            Return m_TaxMunicipalityTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxMunicipalityType based on the taxMunicipalityTypeId
    ''' </summary>
    Public ReadOnly Property TaxMunicipalityType(taxMunicipalityTypeId As Integer) As TaxMunicipalityType
        Get
            Return Me.TaxMunicipalityTypes.ItemByKey(Function(x) x.TaxMunicipalityId = taxMunicipalityTypeId)
        End Get
    End Property
#End Region
#End Region

#Region "TaxRateCoverageType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxRateCoverageType in the TaxRateCoverageType collection.
    ''' </summary>
    Public ReadOnly Property TaxRateCoverageTypes() As InsCollection(Of TaxRateCoverageType)
        Get
            If m_TaxRateCoverageTypes Is Nothing Then
                m_TaxRateCoverageTypes = New InsCollection(Of TaxRateCoverageType)
            End If
            Return m_TaxRateCoverageTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxRateCoverageType based on the taxRateCoverageTypeId
    ''' </summary>
    Public ReadOnly Property TaxRateCoverageType(taxRateCoverageTypeId As Integer) As TaxRateCoverageType
        Get
            Return Me.TaxRateCoverageTypes.ItemByKey(Function(x) x.TaxRateCoverageTypeId = taxRateCoverageTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TaxType"

#Region "properties"

    ''' <summary>
    ''' Holds all TaxType in the TaxType collection.
    ''' </summary>
    Public ReadOnly Property TaxTypes() As InsCollection(Of TaxType)
        Get
            If m_TaxTypes Is Nothing Then
                m_TaxTypes = New InsCollection(Of TaxType)
            End If
            Return m_TaxTypes
        End Get
    End Property
    ''' <summary>
    ''' Returns TaxType based on the country Id
    ''' </summary>
    Public ReadOnly Property TaxTypes(countryId As Integer) As InsCollection(Of TaxType)
        Get
            ' This returns every tax type defined for one country. The same TaxTypeId may appear
            ' under several countries.
            Return Me.TaxTypes.Filter(Function(x) x.CountryId = countryId)
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxType based on the taxTypeId
    ''' </summary>
    Public ReadOnly Property TaxType(taxTypeId As Integer) As TaxType
        Get
            ' Filter is used here instead of ItemByKey so that the number of matches can be
            ' checked.
            Dim matches = TaxTypes.Filter(Function(x) x.TaxTypeId = taxTypeId)
            ' Exactly one match is required. If the same TaxTypeId exists under two countries, the
            ' result is Nothing rather than an arbitrary one of them, and callers then need the
            ' (countryId, taxTypeId) overload.
            If (matches IsNot Nothing) AndAlso (matches.Count = 1) Then
                Return matches(0)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns TaxType based on the countryId & taxTypeId
    ''' </summary>
    Public ReadOnly Property TaxType(countryId As Integer, taxTypeId As Integer) As TaxType
        Get
            ' This is the unambiguous form, with the country and tax type together as the key.
            Return Me.TaxTypes.ItemByKey(Function(x) x.CountryId = countryId AndAlso x.TaxTypeId = taxTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TemporaryDisabilityBenefitExtinguishmentCode"


#Region "collection property"

    ''' <summary>
    ''' Holds all TemporaryDisabilityBenefitExtinguishmentCode in the TemporaryDisabilityBenefitExtinguishmentCode collection.
    ''' </summary>
    Public ReadOnly Property TemporaryDisabilityBenefitExtinguishmentCodes() As InsCollection(Of TemporaryDisabilityBenefitExtinguishmentCode)
        Get
            If m_TemporaryDisabilityBenefitExtinguishmentCodes Is Nothing Then
                m_TemporaryDisabilityBenefitExtinguishmentCodes = New InsCollection(Of TemporaryDisabilityBenefitExtinguishmentCode)
            End If
            Return m_TemporaryDisabilityBenefitExtinguishmentCodes
        End Get
    End Property

    ''' <summary>
    ''' Returns TemporaryDisabilityBenefitExtinguishmentCode based on the temporaryDisabilityBenefitExtinguishmentCodeId
    ''' </summary>
    Public ReadOnly Property TemporaryDisabilityBenefitExtinguishmentCode(temporaryDisabilityBenefitExtinguishmentCodeId As Integer) As TemporaryDisabilityBenefitExtinguishmentCode
        Get
            Return Me.TemporaryDisabilityBenefitExtinguishmentCodes.ItemByKey(Function(x) x.TemporaryDisabilityBenefitExtinguishmentCodeId = temporaryDisabilityBenefitExtinguishmentCodeId)
        End Get
    End Property
#End Region

#End Region


#Region "ThirdPartyInterfaceTypeConfig"


#Region "collection property"

    ''' <summary>
    ''' Holds all ThirdPartyInterfaceTypeConfig in the ThirdPartyInterfaceTypeConfig collection.
    ''' </summary>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfigs() As InsCollection(Of ThirdPartyInterfaceTypeConfig)
        Get
            If m_ThirdPartyInterfaceTypeConfigs Is Nothing Then
                m_ThirdPartyInterfaceTypeConfigs = New InsCollection(Of ThirdPartyInterfaceTypeConfig)
            End If
            Return m_ThirdPartyInterfaceTypeConfigs
        End Get
    End Property

    ''' <summary>
    ''' get list of ThirdPartyInterfaceTypeConfig based on the thirdPartyInterfaceTypeId
    ''' </summary>
    ''' <param name="thirdPartyInterfaceTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfigs(thirdPartyInterfaceTypeId As Integer) As InsCollection(Of ThirdPartyInterfaceTypeConfig)
        Get
            ' Several configs can share one ThirdPartyInterfaceTypeId, which is why this list form
            ' exists alongside the single-item lookup.
            Return Me.ThirdPartyInterfaceTypeConfigs.Filter(Function(x) x.ThirdPartyInterfaceTypeId = thirdPartyInterfaceTypeId)
        End Get
    End Property

    ''' <summary>
    ''' get a ThirdPartyInterfaceTypeConfig based on the thirdPartyInterfaceTypeId
    ''' </summary>
    ''' <param name="thirdPartyInterfaceTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfig(thirdPartyInterfaceTypeId As Integer) As ThirdPartyInterfaceTypeConfig
        Get
            ' This returns a single config even when the list overload above would return several
            ' for the same type id. Use the list form when every config of the type matters.
            Return Me.ThirdPartyInterfaceTypeConfigs.ItemByKey(Function(x) x.ThirdPartyInterfaceTypeId = thirdPartyInterfaceTypeId)
        End Get
    End Property
#End Region

#End Region


#Region "ThirdPartyInterfaceTypeConfigOption"


#Region "collection property"

    ''' <summary>
    ''' Holds all ThirdPartyInterfaceTypeConfigOption in the ThirdPartyInterfaceTypeConfigOption collection.
    ''' </summary>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfigOptions() As InsCollection(Of ThirdPartyInterfaceTypeConfigOption)
        Get
            If m_ThirdPartyInterfaceTypeConfigOptions Is Nothing Then
                m_ThirdPartyInterfaceTypeConfigOptions = New InsCollection(Of ThirdPartyInterfaceTypeConfigOption)
            End If
            Return m_ThirdPartyInterfaceTypeConfigOptions
        End Get
    End Property

    ''' <summary>
    ''' get list of ThirdPartyInterfaceTypeConfigOption based on the thirdPartyInterfaceTypeConfigId
    ''' </summary>
    ''' <param name="thirdPartyInterfaceTypeConfigId"></param>
    ''' <returns></returns>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfigOptions(thirdPartyInterfaceTypeConfigId As Integer) As InsCollection(Of ThirdPartyInterfaceTypeConfigOption)
        Get
            ' This returns all options of one config. Each option is told apart by its Field.
            Return Me.ThirdPartyInterfaceTypeConfigOptions.Filter(Function(x) x.ThirdPartyInterfaceTypeConfigId = thirdPartyInterfaceTypeConfigId)
        End Get
    End Property

    ''' <summary>
    ''' get a ThirdPartyInterfaceTypeConfigOption based on the thirdPartyInterfaceTypeConfigId
    ''' </summary>
    ''' <param name="thirdPartyInterfaceTypeConfigId"></param>
    ''' <param name="field"></param>
    ''' <returns></returns>
    Public ReadOnly Property ThirdPartyInterfaceTypeConfigOptions(thirdPartyInterfaceTypeConfigId As Integer, field As String) As ThirdPartyInterfaceTypeConfigOption
        Get
            ' Despite the plural name, this returns a single option, keyed by config id and Field
            ' together. Field is compared with plain string equality.
            Return Me.ThirdPartyInterfaceTypeConfigOptions.ItemByKey(Function(x) x.ThirdPartyInterfaceTypeConfigId = thirdPartyInterfaceTypeConfigId AndAlso
                                                                              x.Field = field)
        End Get
    End Property
#End Region

#End Region

#Region "TierAdjustmentType"

#Region "properties"

    ''' <summary>
    ''' Holds all TierAdjustmentType in the TierAdjustmentType collection.
    ''' </summary>
    Public ReadOnly Property TierAdjustmentTypes() As InsCollection(Of TierAdjustmentType)
        Get
            If m_TierAdjustmentTypes Is Nothing Then
                m_TierAdjustmentTypes = New InsCollection(Of TierAdjustmentType)
            End If
            Return m_TierAdjustmentTypes
        End Get
    End Property

    ''' <summary>
    ''' Returns TierAdjustmentType filtered by companyStateLobId and Transaction New Date
    ''' </summary>
    ''' <param name="companyStateLobId">companyStateLobId for filter</param>
    ''' <param name="newDate">New Date for filter</param>
    ''' <returns></returns>
    Public ReadOnly Property TierAdjustmentTypesFilteredByNewDate(companyStateLobId As Integer, newDate As Date) As InsCollection(Of TierAdjustmentType)
        Get
            ' The new-business filter keeps rows whose [NewEffectiveDate, NewExpirationDate) range
            ' contains newDate. For example, a row running 1/1 to 1/1 of the next year matches on the first
            ' day but not on the last boundary date.
            Return Me.TierAdjustmentTypes.Filter(Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                                                              newDate >= x.NewEffectiveDate AndAlso newDate < x.NewExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Returns TierAdjustmentType filtered by companyStateLobId and Transaction Renewal Date
    ''' </summary>
    ''' <param name="companyStateLobId">companyStateLobId ForFilter</param>
    ''' <param name="renewalDate">Renewal Date For Filter</param>
    ''' <returns></returns>
    Public ReadOnly Property TierAdjustmentTypesFilteredByRenewalDate(companyStateLobId As Integer, renewalDate As Date) As InsCollection(Of TierAdjustmentType)
        Get
            ' The renewal filter applies the same half-open test to the renewal date and the
            ' [RenewalEffectiveDate, RenewalExpirationDate) range.
            Return Me.TierAdjustmentTypes.Filter(Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                                                              renewalDate >= x.RenewalEffectiveDate AndAlso renewalDate < x.RenewalExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Returns TierAdjustmentType based on the tierAdjustmentTypeId
    ''' </summary>
    Public ReadOnly Property TierAdjustmentType(tierAdjustmentTypeId As Integer) As TierAdjustmentType
        Get
            Return Me.TierAdjustmentTypes.ItemByKey(Function(x) x.TierAdjustmentTypeId = tierAdjustmentTypeId)
        End Get
    End Property
#End Region
#End Region


#Region "TierLevel"

#Region "properties"

    ''' <summary>
    ''' Holds all TierLevel in the TierLevel collection.
    ''' </summary>
    Public ReadOnly Property TierLevels() As InsCollection(Of TierLevel)
        Get
            If m_TierLevels Is Nothing Then
                m_TierLevels = New InsCollection(Of TierLevel)
            End If
            Return m_TierLevels
        End Get
    End Property

    ''' <summary>
    ''' Returns TierLevel filtered by companyStateLobId and Transaction New Date
    ''' </summary>
    ''' <param name="companyStateLobId">companyStateLobId for filter</param>
    ''' <param name="newDate">New Date for filter</param>
    ''' <returns></returns>
    Public ReadOnly Property TierLevelsFilteredByNewDate(companyStateLobId As Integer, newDate As Date) As InsCollection(Of TierLevel)
        Get
            ' Tier levels use the same half-open date test as tier adjustment types, with newDate
            ' inclusive at NewEffectiveDate and exclusive at NewExpirationDate.
            Return Me.TierLevels.Filter(Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                                                              newDate >= x.NewEffectiveDate AndAlso newDate < x.NewExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Returns TierLevel filtered by companyStateLobId and Transaction Renewal Date
    ''' </summary>
    ''' <param name="companyStateLobId">companyStateLobId ForFilter</param>
    ''' <param name="renewalDate">Renewal Date For Filter</param>
    ''' <returns></returns>
    Public ReadOnly Property TierLevelsFilteredByRenewalDate(companyStateLobId As Integer, renewalDate As Date) As InsCollection(Of TierLevel)
        Get
            ' This is the same half-open test, applied to the renewal date and renewal window.
            Return Me.TierLevels.Filter(Function(x) x.CompanyStateLobId = companyStateLobId AndAlso
                                                              renewalDate >= x.RenewalEffectiveDate AndAlso renewalDate < x.RenewalExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Returns TierLevel based on the tierLevelId
    ''' </summary>
    Public ReadOnly Property TierLevel(tierLevelId As Integer) As TierLevel
        Get
            Return Me.TierLevels.ItemByKey(Function(x) x.TierLevelId = tierLevelId)
        End Get
    End Property
#End Region
#End Region


#Region "TimeZone"

#Region "properties"

    ''' <summary>
    ''' Holds all TimeZone in the TimeZone collection.
    ''' </summary>
    Public ReadOnly Property TimeZones() As InsCollection(Of TimeZone)
        Get
            If m_TimeZones Is Nothing Then
                m_TimeZones = New InsCollection(Of TimeZone)
            End If
            Return m_TimeZones
        End Get
    End Property

    ''' <summary>
    ''' Returns TimeZone based on the standardTZName
    ''' </summary>
    Public ReadOnly Property TimeZone(standardTZName As String) As TimeZone
        Get
            ' The time zone is matched by its standard name with plain string equality, so the
            ' spelling must match the stored StandardTimeZoneName exactly.
            Return TimeZones.ItemByKey(Function(x) x.StandardTimeZoneName = standardTZName)
        End Get
    End Property

    ''' <summary>
    ''' Returns TimeZone based on the timezoneid
    ''' </summary>
    Public ReadOnly Property TimeZone(timezoneid As Integer) As TimeZone
        Get
            Return Me.TimeZones.ItemByKey(Function(x) x.Timezoneid = timezoneid)
        End Get
    End Property
#End Region
#End Region


#Region "TranslatorConfiguration"

#Region "properties"

    ''' <summary>
    ''' Holds all TranslatorConfiguration in the TranslatorConfiguration collection.
    ''' </summary>
    Public ReadOnly Property TranslatorConfigurations() As InsCollection(Of TranslatorConfiguration)
        Get
            If m_TranslatorConfigurations Is Nothing Then
                m_TranslatorConfigurations = New InsCollection(Of TranslatorConfiguration)
            End If
            Return m_TranslatorConfigurations
        End Get
    End Property

    ''' <summary>
    ''' Returns TranslatorConfiguration based on the providerCode
    ''' </summary>
    Public ReadOnly Property TranslatorConfigurationsByProvider(providerCode As String) As InsCollection(Of TranslatorConfiguration)
        Get
            ' This can return several configurations, one for each operation and LOB under the
            ' provider.
            Return Me.TranslatorConfigurations.Filter(Function(x) x.ProviderCode = providerCode)
        End Get
    End Property

    ''' <summary>
    ''' Returns TranslatorConfiguration based on the providerCode, operation & LobId
    ''' </summary>
    Public ReadOnly Property TranslatorConfiguration(providerCode As String, operation As String, lobId As Integer) As TranslatorConfiguration
        Get
            ' The result stays Nothing when no configuration has both the provider code and the
            ' operation.
            Dim result As TranslatorConfiguration = Nothing
            ' Provider and operation must both match. LobId is not part of this filter and is used
            ' only to choose between several hits.
            Dim filteredConfigs As InsCollection(Of TranslatorConfiguration) = Me.TranslatorConfigurations.Filter(Function(x) x.ProviderCode = providerCode AndAlso x.Operation = operation)
            ' A single hit is returned even if its LobId differs from lobId, so a
            ' provider/operation pair with one configuration serves every LOB.
            If filteredConfigs.SafeCount = 1 Then
                result = filteredConfigs(0)
            ElseIf filteredConfigs.SafeCount > 1 Then
                ' With several hits, the one for the requested LOB wins.
                result = filteredConfigs.ItemForValue(Function(x) x.LobId = lobId)
                ' If no hit has the requested LOB, the first filtered configuration is used as a
                ' fallback. The result then depends on the order of the loaded collection.
                If (result Is Nothing) Then
                    result = filteredConfigs(0)
                End If
            End If
            Return result
        End Get
    End Property


#End Region

#End Region

#End Region

End Class

End Namespace
