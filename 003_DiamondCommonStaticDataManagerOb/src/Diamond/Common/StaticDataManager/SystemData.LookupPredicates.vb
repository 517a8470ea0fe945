Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Enums.Searching

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class SystemData
        Inherits DataObjectBase

        Partial Friend NotInheritable Class nm

            ''' <summary>
            ''' Each class here holds the values one lookup matches on. Set the public fields before
            ''' passing the function as a predicate, because the function reads them each time it is
            ''' called.
            ''' </summary>
            Public ccp As Int32
            Public ccq As DateTime

            ''' <summary>
            ''' A rating version passes only if its id matches, it is not excluded from new
            ''' business, and ccq falls inside its start and end dates. Both ends are inclusive and
            ''' only the date parts are compared, so a version whose EndDate is a given day still
            ''' matches a ccq of 23:59 on that day.
            ''' </summary>
            Friend Function cct(ByVal i As Objects.SystemData.RatingVersion) As Boolean
                Return i.VersionId = ccp AndAlso _
                       Not i.ExcludeFromNewBusiness AndAlso _
                       i.StartDate.Date <= ccq.Date AndAlso _
                       i.EndDate.Date >= ccq.Date
            End Function


        End Class

        Friend NotInheritable Class nn

            Public ccu As Integer

            ''' <summary>
            ''' Matches on id alone, so callers that expect a single record get whichever comes
            ''' first if the list holds duplicates.
            ''' </summary>
            Friend Function ccv(ByVal x As Objects.SystemData.RecipientType) As Boolean
                Return x.RecipientTypeId = ccu
            End Function

        End Class

        Friend NotInheritable Class no

            Public ccw As Integer

            ''' <summary>
            ''' Several recipient types can link to the same form version, so this can match more
            ''' than one link.
            ''' </summary>
            Friend Function ccx(ByVal x As Objects.SystemData.RecipientTypeFormVersionLink) As Boolean
                Return x.FormVersionId = ccw
            End Function

        End Class

        Friend NotInheritable Class np

            Public ccy As Integer

            Friend Function ccz(ByVal x As Objects.SystemData.Recoupment) As Boolean
                Return x.RecoupmentId = ccy
            End Function

        End Class

        Friend NotInheritable Class nq

            Public cda As Integer

            Friend Function cdb(ByVal x As Objects.SystemData.RecoupmentType) As Boolean
                Return x.RecoupmentTypeId = cda
            End Function

        End Class

        Friend NotInheritable Class nr

            Public cdc As Integer

            Friend Function cdd(ByVal x As Objects.SystemData.ReinstatementRule) As Boolean
                Return x.ReinstatementRulesId = cdc
            End Function

        End Class

        Friend NotInheritable Class nt

            Public cde As Integer

            Friend Function cdf(ByVal x As Objects.SystemData.ReinsuranceASL) As Boolean
                Return x.ReinsuranceASLId = cde
            End Function

        End Class

        Friend NotInheritable Class nu

            Public cdg As Integer

            Friend Function cdh(ByVal x As Objects.SystemData.ReinsuranceCompanyType) As Boolean
                Return x.ReinsuranceCompanyTypeId = cdg
            End Function

        End Class

        Friend NotInheritable Class nv

            Public cdi As Integer

            Friend Function cdj(ByVal x As Objects.SystemData.ReinsuranceParameterType) As Boolean
                Return x.ReinsuranceParameterTypeId = cdi
            End Function

        End Class

        Friend NotInheritable Class nw

            Public cdk As Integer

            Friend Function cdl(ByVal x As Objects.SystemData.ReinsuranceStatus) As Boolean
                Return x.ReinsuranceStatusTypeId = cdk
            End Function

        End Class

        Friend NotInheritable Class nx

            Public cdm As Integer

            Friend Function cdn(ByVal x As Objects.SystemData.ReinsuranceTerminationMethod) As Boolean
                Return x.ReinsuranceTerminationMethodTypeId = cdm
            End Function

        End Class

        Friend NotInheritable Class ny

            Public cdo As Integer

            Friend Function cdp(ByVal x As Objects.SystemData.ReinsuranceType) As Boolean
                Return x.ReinsuranceTypeId = cdo
            End Function

        End Class

        Friend NotInheritable Class nz

            Public cdq As Integer

            Friend Function cdr(ByVal x As Objects.SystemData.RelationshipType) As Boolean
                Return x.RelationshipTypeId = cdq
            End Function

        End Class

        Friend NotInheritable Class oa

            Public cds As Integer

            ''' <summary>
            ''' Matches on the parent level, not on the report's own id, so it selects every report
            ''' under one report level.
            ''' </summary>
            Friend Function cdt(ByVal x As Objects.SystemData.Report) As Boolean
                Return x.ParentReportLevelId = cds
            End Function

        End Class

        Friend NotInheritable Class ob

            Public cdu As Integer

            Friend Function cdv(ByVal x As Objects.SystemData.Report) As Boolean
                Return x.ReportId = cdu
            End Function

        End Class

        Friend NotInheritable Class oc

            Public cdw As Integer

            Friend Function cdx(ByVal x As Objects.SystemData.ReportingMediumType) As Boolean
                Return x.ReportingMediumTypeId = cdw
            End Function

        End Class

        Friend NotInheritable Class od

            Public cdy As Integer

            Friend Function cdz(ByVal x As Objects.SystemData.ReportingMediumType) As Boolean

                Return x.ReportingMediumTypeId = cdy
            End Function

        End Class

        Friend NotInheritable Class oe

            Public cea As Int32

            Friend Function ceb(ByVal x As Objects.SystemData.ReportLevel) As Boolean
                Return x.ReportLevelId = cea
            End Function

        End Class

        Friend NotInheritable Class [of]

            Public cec As Integer

            Friend Function ced(ByVal x As Objects.SystemData.ReprintLocation) As Boolean
                Return x.ReprintLocationId = cec
            End Function

        End Class

        Friend NotInheritable Class og

            Public cee As Integer

            Friend Function cef(ByVal x As Objects.SystemData.RequiredDocumentType) As Boolean
                Return x.RequiredDocumentTypeId = cee
            End Function

        End Class

        Friend NotInheritable Class oh

            Public ceg As Integer

            Friend Function ceh(ByVal x As Objects.SystemData.RestrictedPolicyType) As Boolean
                Return x.RestrictedPolicyTypeId = ceg
            End Function

        End Class

        Friend NotInheritable Class oi

            Public cei As Integer

            Friend Function cej(ByVal x As Objects.SystemData.RiskGradeDefinitionType) As Boolean
                Return x.RiskGradeDefinitionTypeId = cei
            End Function

        End Class

        Friend NotInheritable Class oj

            Public cek As Integer

            Friend Function cel(ByVal x As Objects.SystemData.RiskGradeLookup) As Boolean
                Return x.RiskGradeLookupId = cek
            End Function

        End Class

        Friend NotInheritable Class ok

            Public cem As Int32

            ''' <summary>
            ''' Matches the lookup side of the link table, so one lookup can return many NAICS
            ''' links.
            ''' </summary>
            Friend Function cen(ByVal x As Objects.SystemData.RiskGradeLookupNAICSTypeLink) As Boolean
                Return x.RiskGradeLookupId = cem
            End Function

        End Class

        Friend NotInheritable Class ol

            Public ceo As Int32

            ''' <summary>
            ''' Matches the NAICS side of the same link table, so one NAICS type can return many
            ''' lookup links.
            ''' </summary>
            Friend Function cep(ByVal x As Objects.SystemData.RiskGradeLookupNAICSTypeLink) As Boolean
                Return x.NAICSTypeId = ceo
            End Function

        End Class

        Friend NotInheritable Class om

            Public ceq As Integer

            Friend Function cer(ByVal x As Objects.SystemData.RoundTo) As Boolean
                Return x.RoundToId = ceq
            End Function

        End Class

        Friend NotInheritable Class oo

            Public ces As Integer

            Friend Function cet(ByVal x As Objects.SystemData.SAQStatusType) As Boolean
                Return x.SaqStatusTypeId = ces
            End Function

        End Class

        Friend NotInheritable Class op

            Public ceu As Int32
            Public cev As Int32
            Public cew As Boolean

            ''' <summary>
            ''' Requires an exact match on all three keys: search type, user category and override
            ''' flag.
            ''' </summary>
            Friend Function cex(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId = ceu AndAlso x.UserCategoryId = cev AndAlso x.IsOverride = cew
            End Function

            ''' <summary>
            ''' Same as cex but ignores cev and accepts only rows whose UserCategoryId is 0. The
            ''' override flag must still equal cew.
            ''' </summary>
            Friend Function cey(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId = ceu AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = cew
            End Function

            ''' <summary>
            ''' Ignores both cev and cew and accepts only rows with UserCategoryId 0 that are not
            ''' overrides.
            ''' </summary>
            Friend Function cez(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId = ceu AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = False
            End Function
        End Class

        Friend NotInheritable Class oq

            ''' <summary>
            ''' For an enum, Nothing is the zero value, so leaving cfa at its default turns the
            ''' category filter off and every category passes.
            ''' </summary>
            Public cfa As CategoryType
            Public cfb As Int32
            Public cfc As Boolean

            ''' <summary>
            ''' Rows with a SearchTypeId of zero or less never pass. The user category and override
            ''' flag must equal cfb and cfc.
            ''' </summary>
            Friend Function cfd(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId > 0 AndAlso (cfa = Nothing OrElse x.SearchCategoryTypeId = cfa) AndAlso x.UserCategoryId = cfb AndAlso x.IsOverride = cfc
            End Function

            ''' <summary>
            ''' Like cfd, but accepts only rows with UserCategoryId 0, whatever cfb holds.
            ''' </summary>
            Friend Function cfe(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId > 0 AndAlso (cfa = Nothing OrElse x.SearchCategoryTypeId = cfa) AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = cfc
            End Function

            ''' <summary>
            ''' Like cfe, but also accepts only rows that are not overrides, whatever cfc holds.
            ''' </summary>
            Friend Function cff(ByVal x As Objects.SystemData.SearchType) As Boolean
                Return x.SearchTypeId > 0 AndAlso (cfa = Nothing OrElse x.SearchCategoryTypeId = cfa) AndAlso x.UserCategoryId = 0 AndAlso x.IsOverride = False
            End Function
        End Class

        Friend NotInheritable Class os

            Public cfg As Int32
            Public cfh As Int32
            Public cfi As Boolean

            ''' <summary>
            ''' Matches field configurations on the same three keys that cex uses for search types.
            ''' </summary>
            Friend Function cfj(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                Return x.SearchTypeId = cfg AndAlso x.UserCategoryId = cfh AndAlso x.IsOverride = cfi
            End Function
        End Class

        Friend NotInheritable Class ot

            Public cfk As Objects.SystemData.SearchType

            ''' <summary>
            ''' Takes the three keys from the search type in cfk, so cfk must be set before this
            ''' runs or reading it throws NullReferenceException.
            ''' </summary>
            Friend Function cfl(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                Return x.SearchTypeId = cfk.SearchTypeId AndAlso x.UserCategoryId = cfk.UserCategoryId AndAlso x.IsOverride = cfk.IsOverride
            End Function
        End Class

        Friend NotInheritable Class ou

            Public cfm As Objects.SystemData.SearchType
            Public cfn As Int32

            ''' <summary>
            ''' Narrows cfo's match to one field number. cfm must be set, as with cfk above.
            ''' </summary>
            Friend Function cfo(ByVal x As Objects.SystemData.SearchTypeFieldConfiguration) As Boolean
                Return x.SearchTypeId = cfm.SearchTypeId AndAlso x.UserCategoryId = cfm.UserCategoryId AndAlso x.IsOverride = cfm.IsOverride AndAlso x.SearchTypeFieldNum = cfn
            End Function
        End Class

        Friend NotInheritable Class ov

            Public cfp As Int32

            Friend Function cfq(ByVal x As Objects.SystemData.SequenceResetType) As Boolean
                Return x.SequenceResetTypeId = cfp
            End Function
        End Class

        Friend NotInheritable Class ow

            Public cfr As Int32

            Friend Function cfs(ByVal x As Objects.SystemData.Sex) As Boolean
                Return x.SexId = cfr
            End Function
        End Class

        Friend NotInheritable Class ox

            Public cft As Integer

            Friend Function cfu(ByVal x As Objects.SystemData.SexCategory) As Boolean
                Return x.SexCategoryId = cft
            End Function

        End Class

        Friend NotInheritable Class oy

            Public cfv As Date
            Public cfw As Date

            ''' <summary>
            ''' cfv and cfw are separate bounds. With both set to one date, a version passes if that
            ''' date lies inside its range. If cfv is the earliest date and cfw the latest, the
            ''' version must cover the whole span. Unlike nm, the full DateTime is compared, so time
            ''' of day counts. For example, an EndDate at midnight fails a cfw of noon on the same
            ''' day.
            ''' </summary>
            Friend Function cfx(ByVal x As Objects.SystemData.ShellVersion) As Boolean
                Return x.StartDate <= cfv AndAlso x.EndDate >= cfw
            End Function

        End Class

        Friend NotInheritable Class oz

            Public cfy As Int32

            Friend Function cfz(ByVal x As Objects.SystemData.ShellVersion) As Boolean
                Return x.VersionId = cfy
            End Function

        End Class

        Friend NotInheritable Class pa

            Public cga As Int32

            Friend Function cgb(ByVal x As Objects.SystemData.SICType) As Boolean
                Return x.SICTypeId = cga
            End Function

        End Class

        Friend NotInheritable Class pb

            Public cgc As String

            Friend Function cgd(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Case-insensitive prefix match after trimming both sides. A null Code or a null
                ' cgc throws. A cgc that is empty after trimming matches every record, because
                ' StartsWith of an empty string is always true.
                Return x.Code.Trim.ToLowerInvariant.StartsWith(cgc.Trim.ToLowerInvariant)
            End Function

        End Class

        Friend NotInheritable Class pc

            Public cge As String

            Friend Function cgf(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Same prefix rules as cgd, applied to Description.
                Return x.Description.Trim.ToLowerInvariant.StartsWith(cge.Trim.ToLowerInvariant)
            End Function

        End Class

        Friend NotInheritable Class pd

            Public cgg As String

            Friend Function cgh(ByVal x As Objects.SystemData.SICType) As Boolean
                ' Substring match rather than prefix match. Like cgd, a cgc-style blank search
                ' value (here cgg) matches every record, and a null Description throws.
                Return x.Description.Trim.ToLowerInvariant.Contains(cgg.Trim.ToLowerInvariant)
            End Function

        End Class

        Friend NotInheritable Class pe

            Public cgi As Integer

            Friend Function cgj(ByVal x As Objects.SystemData.State) As Boolean
                ' Returns all states of one country, not a single state.
                Return x.CountryId = cgi
            End Function

        End Class

        Friend NotInheritable Class pf

            Public cgk As Integer

            Friend Function cgl(ByVal x As Objects.SystemData.State) As Boolean
                Return x.StateId = cgk
            End Function

        End Class

        Friend NotInheritable Class pg

            Public cgm As Integer
            Public cgn As Integer

            Friend Function cgo(ByVal x As Objects.SystemData.State) As Boolean
                ' Requires both keys, so a state id paired with the wrong country finds nothing.
                Return x.CountryId = cgm AndAlso x.StateId = cgn
            End Function

        End Class

        Friend NotInheritable Class ph

            Public cgp As Int32
            Public cgq As String

            Friend Function cgr(ByVal x As Objects.SystemData.State) As Boolean
                ' VB string = treats Nothing and an empty string as equal, so a null cgq matches
                ' rows whose ezr is empty.
                Return x.CountryId = cgp AndAlso x.State = cgq
            End Function

        End Class

        Friend NotInheritable Class pi

            Public cgs As Integer

            Friend Function cgt(ByVal x As Objects.SystemData.State) As Boolean
                Return x.StateId = cgs
            End Function

        End Class

        Friend NotInheritable Class pj

            Public cgu As Int32
            Public cgv As Date

            Friend Function cgw(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersion) As Boolean
                ' The configuration window is inclusive at both ends, and the full DateTime is
                ' compared.
                Return x.CompanyStateLobId = cgu AndAlso x.ConfigurationStartDate <= cgv AndAlso x.ConfigurationEndDate >= cgv
            End Function

        End Class

        Friend NotInheritable Class pk

            Public cgx As Int32
            Public cgy As Int32
            Public cgz As Int32
            Public cha As Date

            Friend Function chb(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersion) As Boolean
                ' Adds the configuration type and level to pj's match. The date rule is the same:
                ' inclusive, with time counted.
                Return x.StaticDataConfigurationTypeId = cgx AndAlso x.StaticDataConfigurationLevelId = cgy AndAlso x.CompanyStateLobId = cgz AndAlso x.ConfigurationStartDate <= cha AndAlso x.ConfigurationEndDate >= cha
            End Function

        End Class

        Friend NotInheritable Class pl

            Public chc As Int32

            Friend Function chd(ByVal x As Objects.SystemData.StaticDataConfigurationTypeExclusionVersionDetail) As Boolean
                ' Returns every detail row of one exclusion version.
                Return x.StaticDataConfigurationTypeExclusionVersionId = chc
            End Function

        End Class

        Friend NotInheritable Class pm

            Public che As Integer

            Friend Function chf(ByVal x As Objects.SystemData.Suffix) As Boolean
                Return x.SuffixId = che
            End Function
        End Class

        Friend NotInheritable Class pn

            Public chg As Integer

            Friend Function chh(ByVal x As Objects.SystemData.TaxCodeAddressMatchType) As Boolean
                Return x.TaxCodeAddressMatchTypeId = chg
            End Function
        End Class

        Friend NotInheritable Class po

            Public chi As Int32

            Friend Function chj(ByVal x As Objects.SystemData.TaxCodeCountyFIPS) As Boolean
                ' The FIPS code is compared as an integer, not as text.
                Return x.TaxCodeCountyFIPSCode = chi
            End Function
        End Class

        Friend NotInheritable Class pp

            Public chk As Integer

            Friend Function chl(ByVal x As Objects.SystemData.TaxCodeKYFootnoteType) As Boolean
                Return x.TaxCodeKYFootnoteTypeId = chk
            End Function
        End Class

        Friend NotInheritable Class pq

            Public chm As String

            Friend Function chn(ByVal x As Objects.SystemData.TaxCodeKYFootnoteType) As Boolean
                ' Exact string equality. Nothing equals an empty code here.
                Return x.FootnoteCode = chm
            End Function
        End Class

        Friend NotInheritable Class pr

            Public cho As Integer

            Friend Function chp(ByVal x As Objects.SystemData.TaxCodeKYProductType) As Boolean
                Return x.TaxCodeKYProductTypeId = cho
            End Function
        End Class

        Friend NotInheritable Class ps

            Public chq As Integer

            Friend Function chr(ByVal x As Objects.SystemData.TaxCodeKYType) As Boolean
                Return x.TaxCodeKYTypeId = chq
            End Function
        End Class

        Friend NotInheritable Class pt

            Public chs As Integer

            Friend Function cht(ByVal x As Objects.SystemData.TaxCodeStreetNumberType) As Boolean
                Return x.TaxCodeStreetNumberTypeId = chs
            End Function
        End Class

        Friend NotInheritable Class pu

            Public chu As Integer

            Friend Function chv(ByVal x As Objects.SystemData.TaxMunicipalityType) As Boolean
                Return x.TaxMunicipalityId = chu
            End Function
        End Class

        Friend NotInheritable Class pv

            Public chw As Integer

            Friend Function chx(ByVal x As Objects.SystemData.TaxRateCoverageType) As Boolean
                Return x.TaxRateCoverageTypeId = chw
            End Function
        End Class

        Friend NotInheritable Class pw

            Public chy As Integer

            Friend Function chz(ByVal x As Objects.SystemData.TaxType) As Boolean
                ' Returns every tax type of one country.
                Return x.CountryId = chy
            End Function
        End Class

        Friend NotInheritable Class px

            Public cia As Int32

            Friend Function cib(ByVal x As Objects.SystemData.TaxType) As Boolean
                Return x.TaxTypeId = cia
            End Function
        End Class

        Friend NotInheritable Class py

            Public cic As Integer
            Public cid As Integer

            Friend Function cie(ByVal x As Objects.SystemData.TaxType) As Boolean
                ' Requires both country and tax type, so the same TaxTypeId under another country
                ' does not match.
                Return x.CountryId = cic AndAlso x.TaxTypeId = cid
            End Function
        End Class

        Friend NotInheritable Class pz

            Public cif As Integer

            Friend Function cig(ByVal x As Objects.SystemData.TemporaryDisabilityBenefitExtinguishmentCode) As Boolean
                Return x.TemporaryDisabilityBenefitExtinguishmentCodeId = cif
            End Function
        End Class

        Friend NotInheritable Class qa

            Public cih As Integer

            Friend Function cii(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfig) As Boolean
                Return x.ThirdPartyInterfaceTypeId = cih
            End Function
        End Class

        Friend NotInheritable Class qb

            Public cij As Integer

            Friend Function cik(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfig) As Boolean
                ' Unlike qa, this skips configs that are not Active.
                Return x.ThirdPartyInterfaceTypeId = cij AndAlso x.Active
            End Function
        End Class

        Friend NotInheritable Class qc

            Public cil As Integer

            Friend Function cim(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfigOption) As Boolean
                ' Returns every option of one interface config.
                Return x.ThirdPartyInterfaceTypeConfigId = cil
            End Function
        End Class

        Friend NotInheritable Class qd

            Public cin As Integer
            Public cio As String

            Friend Function cip(ByVal x As Objects.SystemData.ThirdPartyInterfaceTypeConfigOption) As Boolean
                ' Narrows to one option by its Field name, using VB string equality.
                Return x.ThirdPartyInterfaceTypeConfigId = cin AndAlso x.Field = cio
            End Function
        End Class

        Friend NotInheritable Class qe

            Public ciq As Int32
            Public cir As Date

            Friend Function cis(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                ' Uses the new-business window. Both ends are inclusive and time of day counts.
                Return x.CompanyStateLobId = ciq AndAlso x.NewEffectiveDate <= cir AndAlso x.NewExpirationDate >= cir
            End Function

        End Class

        Friend NotInheritable Class qf

            Public cit As Int32
            Public ciu As Date

            Friend Function civ(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                ' Same as cis but uses the renewal window, so a tier adjustment valid for new
                ' business may not match here.
                Return x.CompanyStateLobId = cit AndAlso x.RenewalEffectiveDate <= ciu AndAlso x.RenewalExpirationDate >= ciu
            End Function

        End Class

        Friend NotInheritable Class qg

            Public ciw As Int32

            Friend Function cix(ByVal x As Objects.SystemData.TierAdjustmentType) As Boolean
                Return x.TierAdjustmentTypeId = ciw
            End Function

        End Class

        Friend NotInheritable Class qh

            Public ciy As Int32
            Public ciz As Date

            Friend Function cja(ByVal x As Objects.SystemData.TierLevel) As Boolean
                ' New-business window for tier levels, with the same inclusive rule as qe.
                Return x.CompanyStateLobId = ciy AndAlso x.NewEffectiveDate <= ciz AndAlso x.NewExpirationDate >= ciz
            End Function
        End Class

        Friend NotInheritable Class qi

            Public cjb As Int32
            Public cjc As Date

            Friend Function cjd(ByVal x As Objects.SystemData.TierLevel) As Boolean
                ' Renewal window for tier levels, with the same inclusive rule as qf.
                Return x.CompanyStateLobId = cjb AndAlso x.RenewalEffectiveDate <= cjc AndAlso x.RenewalExpirationDate >= cjc
            End Function
        End Class

        Friend NotInheritable Class qj

            Public cje As Int32

            Friend Function cjf(ByVal x As Objects.SystemData.TierLevel) As Boolean
                Return x.TierLevelId = cje
            End Function
        End Class

        Friend NotInheritable Class qk

            Public cjg As String

            Friend Function cjh(ByVal x As Objects.SystemData.TimeZone) As Boolean
                ' Matches on the standard name by VB string equality, not on the id.
                Return x.StandardTimeZoneName = cjg
            End Function

        End Class

        Friend NotInheritable Class ql

            Public cji As Int32

            Friend Function cjj(ByVal x As Objects.SystemData.TimeZone) As Boolean
                Return x.TimeZoneId = cji
            End Function

        End Class

        Partial Friend NotInheritable Class qm

            Public cjk As String

        End Class


    End Class
End Namespace
