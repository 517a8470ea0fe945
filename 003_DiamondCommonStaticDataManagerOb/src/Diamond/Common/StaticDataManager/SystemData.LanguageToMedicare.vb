' Holds part of the static lookup data, from language types through Medicare types. Each type is
' kept in a collection field that its getter creates empty on first access, so callers never
' receive Nothing. LoadData_M_Q fills many of these collections from a DataSet by pairing each
' table name with the collection returned by its getter, so loaded rows land in the instance the
' lookups later search. Lookup properties find one row by id through ItemByKey, or narrow a
' collection through Filter by company, state, line of business or date. Marital statuses are
' stored unfiltered, and a second view drops some of them by the current user type and edit mode.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Linq.Expressions
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Utilities

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

#Region " Properties "

#Region " Language Types "

    ''' <summary>
    ''' Creates the backing collection on first read, so the lookup below and any loader share one
    ''' instance that is never Nothing. It stays empty until something adds rows to it.
    ''' </summary>
    Public ReadOnly Property LanguageTypes() As InsCollection(Of LanguageType)
        Get
            If m_LanguageTypes Is Nothing Then
                m_LanguageTypes = New InsCollection(Of LanguageType)
            End If
            Return m_LanguageTypes
        End Get
    End Property

    ''' <summary>
    ''' Matches on LanguageTypeId through ItemByKey on the shared collection. Called before any rows
    ''' are added, it searches an empty list.
    ''' </summary>
    Public ReadOnly Property LanguageType(ByVal languageTypeId As Integer) As LanguageType
        Get
            Return LanguageTypes.ItemByKey(Function(item) item.LanguageTypeId = languageTypeId)
        End Get
    End Property

#End Region

#Region " Liability Detail Category Types "

    ''' <summary>
    ''' Same lazy pattern, but the backing field's name is singular while the property's is plural.
    ''' </summary>
    Public ReadOnly Property LiabilityDetailCategoryTypes() As InsCollection(Of LiabilityDetailCategoryType)
        Get
            If m_LiabilityDetailCategoryType Is Nothing Then
                m_LiabilityDetailCategoryType = New InsCollection(Of LiabilityDetailCategoryType)
            End If
            Return m_LiabilityDetailCategoryType
        End Get
    End Property

    ''' <summary>
    ''' Matches each row's LiabilityDetailCategoryTypeId against the argument, over whatever the
    ''' getter above currently holds.
    ''' </summary>
    Public ReadOnly Property LiabilityDetailCategoryType(ByVal liabilityDetailCategoryTypeId As Integer) As LiabilityDetailCategoryType
        Get
            Return LiabilityDetailCategoryTypes.ItemByKey(Function(item) item.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId)
        End Get
    End Property

#End Region

#Region " Load EFT Transaction Type "

    ''' <summary>
    ''' This region offers only the collection. There is no lookup by id, so callers search it
    ''' themselves.
    ''' </summary>
    Public ReadOnly Property LoadEFTTransactionType() As InsCollection(Of LoadEFTTransactionType)
        Get
            If m_LoadEFTTransactionType Is Nothing Then
                m_LoadEFTTransactionType = New InsCollection(Of LoadEFTTransactionType)
            End If
            Return m_LoadEFTTransactionType
        End Get
    End Property

#End Region

#Region " LOB Per Company State "

    ''' <summary>
    ''' Shared store for both LOB lookups below, created empty on first access.
    ''' </summary>
    Public ReadOnly Property LobPerCompanyStates() As InsCollection(Of LobPerCompanyState)
        Get
            If m_LobPerCompanyStates Is Nothing Then
                m_LobPerCompanyStates = New InsCollection(Of LobPerCompanyState)
            End If
            Return m_LobPerCompanyStates
        End Get
    End Property

    ''' <summary>
    ''' Matches on LobId alone. When the same line of business is listed for several company and
    ''' state pairs, the returned row is whichever one ItemByKey settles on. Use the filtered
    ''' property below to pin company and state.
    ''' </summary>
    Public ReadOnly Property LobPerCompanyState(ByVal lobId As Integer) As LobPerCompanyState
        Get
            Return LobPerCompanyStates.ItemByKey(Function(item) item.LobId = lobId)
        End Get
    End Property

    ''' <summary>
    ''' Both conditions must hold. With companyId 1 and stateId 2, a row for company 1 in state 2 is
    ''' kept, but a row for company 1 in state 3 is dropped.
    ''' </summary>
    Public ReadOnly Property LobPerCompanyStatesFilteredByCompanyState(ByVal companyId As Integer, ByVal stateId As Integer) As InsCollection(Of LobPerCompanyState)
        Get
            Return LobPerCompanyStates.Filter(Function(item) item.CompanyId = companyId AndAlso item.StateId = stateId)
        End Get
    End Property

#End Region

#Region " Location Code "

    ''' <summary>
    ''' Backing store for the location code lookup, created on first read.
    ''' </summary>
    Public ReadOnly Property LocationCodes() As InsCollection(Of LocationCode)
        Get
            If m_LocationCodes Is Nothing Then
                m_LocationCodes = New InsCollection(Of LocationCode)
            End If
            Return m_LocationCodes
        End Get
    End Property

    ''' <summary>
    ''' Uses ItemForValue rather than ItemByKey. Inside the lambda, item.LocationCodeId is the row's
    ''' field and the bare LocationCodeId is the parameter. VB names are case-insensitive, so the
    ''' parameter's capital letter makes no difference.
    ''' </summary>
    Public ReadOnly Property LocationCode(ByVal LocationCodeId As Integer) As LocationCode
        Get
            Return LocationCodes.ItemForValue(Function(item) item.LocationCodeId = LocationCodeId)
        End Get
    End Property

#End Region

#Region " Loss History Fault "

    ''' <summary>
    ''' Lazily created store for loss history fault rows.
    ''' </summary>
    Public ReadOnly Property LossHistoryFaults() As InsCollection(Of LossHistoryFault)
        Get
            If m_LossHistoryFaults Is Nothing Then
                m_LossHistoryFaults = New InsCollection(Of LossHistoryFault)
            End If
            Return m_LossHistoryFaults
        End Get
    End Property

    ''' <summary>
    ''' Id lookup over the shared loss history fault collection.
    ''' </summary>
    Public ReadOnly Property LossHistoryFault(ByVal lossHistoryFaultId As Integer) As LossHistoryFault
        Get
            Return LossHistoryFaults.ItemByKey(Function(item) item.LossHistoryFaultId = lossHistoryFaultId)
        End Get
    End Property

#End Region

#End Region

#Region " Load Methods "

    ''' <summary>
    ''' Fills the collections for tables from MailingInstructionType through QuoteType. Each call
    ''' passes LoadData the DataSet, the table name to read, and the collection returned by the
    ''' matching getter, which creates it if needed. This ties the loaded rows to the same instance
    ''' the lookup properties search. Every call passes Nothing as the last argument.
    ''' </summary>
    Protected Sub LoadData_M_Q(ByVal sourceData As DataSet)

        LoadData(Of MailingInstructionType)(sourceData, "MailingInstructionType", MailingInstructionTypes, Nothing)
        LoadData(Of MajorPeril)(sourceData, "MajorPeril", MajorPerils, Nothing)
        LoadData(Of ManualTierReason)(sourceData, "ManualTierReason", ManualTierReasons, Nothing)
        ' The type is qualified with Objects.SystemData because the class also has a
        ' ManuscriptEndorsementType property. The bare name could otherwise bind to that property
        ' instead of the type.
        LoadData(Of Objects.SystemData.ManuscriptEndorsementType)(sourceData, "ManuscriptEndorsementType", ManuscriptEndorsementTypes, Nothing)
        ' Statuses go into the unfiltered collection because MaritalStatuses has no store of its
        ' own. It rebuilds its view from this collection on every read.
        LoadData(Of MaritalStatus)(sourceData, "MaritalStatus", UnfilteredMaritalStatuses, Nothing)
        ' MaritalStatuses reads these link rows to decide which statuses the current user type
        ' sees. Without them, every status passes its filter.
        LoadData(Of MaritalStatusUserType)(sourceData, "MaritalStatusUserType", MaritalStatusUserTypes, Nothing)
        LoadData(Of MedicalBillServiceType)(sourceData, "MedicalBillServiceType", MedicalBillServiceTypes, Nothing)
        LoadData(Of MedicalProviderType)(sourceData, "MedicalProviderType", MedicalProviderTypes, Nothing)
        LoadData(Of MedicareBeneficiaryType)(sourceData, "MedicareBeneficiaryType", MedicareBeneficiaryTypes, Nothing)
        LoadData(Of MedicarePlanInsuranceType)(sourceData, "MedicarePlanInsuranceType", MedicarePlanInsuranceTypes, Nothing)
        LoadData(Of MedicareProductLiabilityType)(sourceData, "MedicareProductLiabilityType", MedicareProductLiabilityTypes, Nothing)
        LoadData(Of MedicareRepresentativeType)(sourceData, "MedicareRepresentativeType", MedicareRepresentativeTypes, Nothing)
        LoadData(Of MedicareSelfInsuredType)(sourceData, "MedicareSelfInsuredType", MedicareSelfInsuredTypes, Nothing)
        LoadData(Of MIBOrderStatus)(sourceData, "MIBOrderStatus", MIBOrderStatuses, Nothing)
        LoadData(Of MilestoneType)(sourceData, "MilestoneType", MilestoneTypes, Nothing)
        LoadData(Of MobileHomeParkClosureReason)(sourceData, "MobileHomeParkClosureReason", MobileHomeParkClosureReasons, Nothing)
        LoadData(Of MobileHomeParkType)(sourceData, "MobileHomeParkType", MobileHomeParkTypes, Nothing)
        ' The table name string is spelled ModelSQLScript while the type is ModelSqlScript. The
        ' string passed here is what names the table to read.
        LoadData(Of ModelSqlScript)(sourceData, "ModelSQLScript", ModelSQLScripts, Nothing)
        LoadData(Of ModifierGroup)(sourceData, "ModifierGroup", ModifierGroups, Nothing)
        LoadData(Of NAICSType)(sourceData, "NAICSType", NAICSTypes, Nothing)
        LoadData(Of NameAddressSource)(sourceData, "NameAddressSource", NameAddressSources, Nothing)
        LoadData(Of NameAddressSourceSearchTypeLink)(sourceData, "NameAddressSourceSearchTypeLink", NameAddressSourceSearchTypeLinks, Nothing)
        LoadData(Of NotesAttachLevel)(sourceData, "NotesAttachLevel", NotesAttachLevels, Nothing)
        LoadData(Of NotesType)(sourceData, "NotesType", NotesTypes, Nothing)
        LoadData(Of NotificationCategory)(sourceData, "NotificationCategory", NotificationCategories, Nothing)
        LoadData(Of NotificationReason)(sourceData, "NotificationReason", NotificationReasons, Nothing)
        LoadData(Of NotificationStatus)(sourceData, "NotificationStatus", NotificationStatuses, Nothing)
        LoadData(Of NotificationType)(sourceData, "NotificationType", NotificationTypes, Nothing)
        LoadData(Of OdometerReadingType)(sourceData, "OdometerReadingType", OdometerReadingTypes, Nothing)
        LoadData(Of OutputType)(sourceData, "OutputType", OutputTypes, Nothing)
        LoadData(Of PackagePartType)(sourceData, "PackagePartType", PackagePartTypes, Nothing)
        LoadData(Of PaymentProcessor)(sourceData, "PaymentProcessor", PaymentProcessors, Nothing)
        LoadData(Of PayrollDeductionType)(sourceData, "PayrollDeductionType", PayrollDeductionTypes, Nothing)
        ' The table names PDetailFields and PDetailTables carry no Type suffix, unlike the type
        ' and collection names passed with them.
        LoadData(Of PDetailFieldsType)(sourceData, "PDetailFields", PDetailFieldsType, Nothing)
        LoadData(Of PDetailTablesType)(sourceData, "PDetailTables", PDetailTablesType, Nothing)
        LoadData(Of PerilType)(sourceData, "PerilType", PerilTypes, Nothing)
        LoadData(Of PhoneType)(sourceData, "PhoneType", PhoneTypes, Nothing)
        LoadData(Of PolicyFormStatusCode)(sourceData, "PolicyFormStatusCode", PolicyFormStatusCodes, Nothing)
        ' Qualified for the same reason as the manuscript endorsement line: the bare name could
        ' clash with a member of this class.
        LoadData(Of Objects.SystemData.PolicyPromoCategory)(sourceData, "PolicyPromoCategory", PolicyPromoCategories, Nothing)
        LoadData(Of PolicyPromoCategoryStatic)(sourceData, "PolicyPromoCategoryStatic", PolicyPromoCategoriesStatic, Nothing)
        LoadData(Of PolicyPromoType)(sourceData, "PolicyPromoType", PolicyPromoTypes, Nothing)
        LoadData(Of PolicyStatusCode)(sourceData, "PolicyStatusCode", PolicyStatusCodes, Nothing)
        LoadData(Of PolicyTermType)(sourceData, "PolicyTermType", PolicyTermTypes, Nothing)
        LoadData(Of PolicyUnderwritingCodeType)(sourceData, "PolicyUnderwritingCodeType", PolicyUnderwritingCodeTypes, Nothing)
        LoadData(Of PolicyUnderwritingTab)(sourceData, "PolicyUnderwritingTab", PolicyUnderwritingTabs, Nothing)
        LoadData(Of PPCMatchType)(sourceData, "PPCMatchType", PPCMatchTypes, Nothing)
        LoadData(Of Prefix)(sourceData, "Prefix", Prefixes, Nothing)
        LoadData(Of PremiumBasis)(sourceData, "PremiumBasis", PremiumBases, Nothing)
        LoadData(Of PrintDistributionType)(sourceData, "PrintDistributionType", PrintDistributionTypes, Nothing)
        LoadData(Of PrinterType)(sourceData, "PrinterType", PrinterTypes, Nothing)
        LoadData(Of PrintExportStatus)(sourceData, "PrintExportStatus", PrintExportStatusList, Nothing)
        LoadData(Of PrintFormType)(sourceData, "PrintFormType", PrintFormTypes, Nothing)
        LoadData(Of PrintReason)(sourceData, "PrintReason", PrintReasons, Nothing)
        LoadData(Of PrintRecipient)(sourceData, "PrintRecipient", PrintRecipients, Nothing)
        LoadData(Of PrintRule)(sourceData, "PrintRule", PrintRules, Nothing)
        LoadData(Of PrintSort)(sourceData, "PrintSort", PrintSorts, Nothing)
        LoadData(Of PrintType)(sourceData, "PrintType", PrintTypes, Nothing)
        LoadData(Of ProgramTypeExcludedCoverageCodeLink)(sourceData, "ProgramTypeExcludedCoverageCodeLink", ProgramTypeExcludedCoverageCodeLinks, Nothing)
        LoadData(Of QuoteSource)(sourceData, "QuoteSource", QuoteSources, Nothing)
        LoadData(Of QuoteType)(sourceData, "QuoteType", QuoteTypes, Nothing)
    End Sub

    Protected Sub LoadData_M_Q(ByVal sourceData As DataSet, ByVal language As String)
    End Sub

#End Region

#Region " Properties -- Going through N "

#Region " Mailing Instruction Type "

    ''' <summary>
    ''' Created empty on first read, then filled from the MailingInstructionType table by
    ''' LoadData_M_Q.
    ''' </summary>
    Public ReadOnly Property MailingInstructionTypes() As InsCollection(Of MailingInstructionType)
        Get
            If m_MailingInstructionTypes Is Nothing Then
                m_MailingInstructionTypes = New InsCollection(Of MailingInstructionType)
            End If
            Return m_MailingInstructionTypes
        End Get
    End Property

    ''' <summary>
    ''' Matches on MailingInstructionTypeId over the collection above.
    ''' </summary>
    Public ReadOnly Property MailingInstructionType(ByVal mailingInstructionTypeId As Integer) As MailingInstructionType
        Get
            Return MailingInstructionTypes.ItemByKey(Function(item) item.MailingInstructionTypeId = mailingInstructionTypeId)
        End Get
    End Property

#End Region

#Region " Major Perils "

    ''' <summary>
    ''' Backing store for major perils, shared by the loader and the lookup below.
    ''' </summary>
    Public ReadOnly Property MajorPerils() As InsCollection(Of MajorPeril)
        Get
            If m_MajorPerils Is Nothing Then
                m_MajorPerils = New InsCollection(Of MajorPeril)
            End If
            Return m_MajorPerils
        End Get
    End Property

    ''' <summary>
    ''' Id lookup on MajorPerilId through ItemByKey.
    ''' </summary>
    Public ReadOnly Property MajorPeril(ByVal majorPerilId As Integer) As MajorPeril
        Get
            Return MajorPerils.ItemByKey(Function(item) item.MajorPerilId = majorPerilId)
        End Get
    End Property

#End Region

#Region " Manual Tier Reason "

    ''' <summary>
    ''' Shared source for the id lookup and both date filters below. Rows come from the
    ''' ManualTierReason table.
    ''' </summary>
    Public ReadOnly Property ManualTierReasons() As InsCollection(Of ManualTierReason)
        Get
            If m_ManualTierReasons Is Nothing Then
                m_ManualTierReasons = New InsCollection(Of ManualTierReason)
            End If
            Return m_ManualTierReasons
        End Get
    End Property

    ''' <summary>
    ''' Both date bounds are inclusive. With NewEffectiveDate 1/1 and NewExpirationDate 12/31, a newDate of exactly
    ''' 12/31 is kept and 1/1 of the next year is not. CompanyStateLobId must also match.
    ''' </summary>
    Public ReadOnly Property ManualTierReasonsFilteredByNewDate(ByVal companyStateLobId As Integer, ByVal newDate As Date) As InsCollection(Of ManualTierReason)
        Get
            ' A reason whose NewExpirationDate comes before its NewEffectiveDate can never match.
            Return ManualTierReasons.Filter(Function(item) item.CompanyStateLobId = companyStateLobId AndAlso newDate >= item.NewEffectiveDate AndAlso newDate <= item.NewExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Same rule as the new-business filter: same company, state and line of business id, and
    ''' renewalDate inside RenewalEffectiveDate through RenewalExpirationDate with both ends included.
    ''' </summary>
    Public ReadOnly Property ManualTierReasonsFilteredByRenewalDate(ByVal companyStateLobId As Integer, ByVal renewalDate As Date) As InsCollection(Of ManualTierReason)
        Get
            ' Only the renewal date pair is checked here, and the new-business dates play no part.
            ' For the same date, a reason can therefore pass this filter and fail the new-business
            ' one.
            Return ManualTierReasons.Filter(Function(item) item.CompanyStateLobId = companyStateLobId AndAlso renewalDate >= item.RenewalEffectiveDate AndAlso renewalDate <= item.RenewalExpirationDate)
        End Get
    End Property

    ''' <summary>
    ''' Plain id lookup with no date or company check. It returns a reason even when both date
    ''' filters would exclude it.
    ''' </summary>
    Public ReadOnly Property ManualTierReason(ByVal manualTierReasonId As Integer) As ManualTierReason
        Get
            Return ManualTierReasons.ItemByKey(Function(item) item.ManualTierReasonId = manualTierReasonId)
        End Get
    End Property

#End Region

#Region " Manuscript Endorsement Type "

    ''' <summary>
    ''' Filled from the ManuscriptEndorsementType table. The optional flag defaults to False, so
    ''' callers may omit it.
    ''' </summary>
    Public ReadOnly Property ManuscriptEndorsementTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ManuscriptEndorsementType)
        Get
            If m_ManuscriptEndorsementTypes Is Nothing Then
                m_ManuscriptEndorsementTypes = New InsCollection(Of ManuscriptEndorsementType)
            End If
            Return m_ManuscriptEndorsementTypes
        End Get
    End Property

    Public ReadOnly Property ManuscriptEndorsementType(ByVal manuscriptEndorsementTypeId As Integer) As ManuscriptEndorsementType
        Get
            ' The empty parentheses call the getter with its default editMode of False.
            Return ManuscriptEndorsementTypes().ItemByKey(Function(item) item.ManuscriptEndorsementTypeId = manuscriptEndorsementTypeId)
        End Get
    End Property

#End Region

#Region " Marital Status "

    ''' <summary>
    ''' Holds every marital status as loaded, with no user type rule applied. It is the only stored
    ''' copy.
    ''' </summary>
    Public ReadOnly Property UnfilteredMaritalStatuses() As InsCollection(Of MaritalStatus)
        Get
            If m_MaritalStatuses Is Nothing Then
                m_MaritalStatuses = New InsCollection(Of MaritalStatus)
            End If
            Return m_MaritalStatuses
        End Get
    End Property

    ''' <summary>
    ''' Builds a new view each call. A status is kept unless edit mode is on and its first link row
    ''' for the current user type has ViewableOnEdit off.
    ''' </summary>
    Public ReadOnly Property MaritalStatuses(Optional ByVal editMode As Boolean = False) As InsCollection(Of MaritalStatus)
        Get
            ' Reassigned on each pass before the Filter call, so the predicate compares each link
            ' row against the status now being examined.
            Dim key As Integer = 0
            ' Read once, so every status in the loop is judged against the same user type.
            Dim currentUserTypeId As Integer = UserTypeId
            ' Nothing is cached. Each read walks all statuses and filters the link rows again for
            ' each of them.
            Dim returnStatuses As New InsCollection(Of MaritalStatus)
            For Each item In UnfilteredMaritalStatuses
                key = item.MaritalStatusId
                Dim userStatuses = MaritalStatusUserTypes.Filter(Function(filterItem) filterItem.MaritalStatusId = key AndAlso filterItem.UserTypeId = currentUserTypeId)
                ' A status with no link row for this user type is shown whether or not edit mode
                ' is on.
                If userStatuses.Count = 0 Then
                    returnStatuses.Add(item)
                ElseIf Not editMode OrElse userStatuses(0).ViewableOnEdit Then
                    returnStatuses.Add(item)
                End If
            Next
            Return returnStatuses
        End Get
    End Property

    Public ReadOnly Property MaritalStatus(ByVal maritalStatusId As Integer) As MaritalStatus
        Get
            ' Calls MaritalStatuses with editMode False, where every branch adds the status. The
            ' search therefore covers all loaded statuses but still rebuilds the list on each
            ' call.
            Return MaritalStatuses().ItemByKey(Function(item) item.MaritalStatusId = maritalStatusId)
        End Get
    End Property

#End Region

#Region " Marital Status User Type "

    ''' <summary>
    ''' Link rows tie a marital status to a user type. This part of the class reads them only
    ''' through the filter in MaritalStatuses and offers no id lookup for them.
    ''' </summary>
    Public ReadOnly Property MaritalStatusUserTypes() As InsCollection(Of MaritalStatusUserType)
        Get
            If m_MaritalStatusUserTypes Is Nothing Then
                m_MaritalStatusUserTypes = New InsCollection(Of MaritalStatusUserType)
            End If
            Return m_MaritalStatusUserTypes
        End Get
    End Property

#End Region

#Region " Medical Bill Service Type "

    ''' <summary>
    ''' Lazily created store for medical bill service types.
    ''' </summary>
    Public ReadOnly Property MedicalBillServiceTypes() As InsCollection(Of MedicalBillServiceType)
        Get
            If m_MedicalBillServiceTypes Is Nothing Then
                m_MedicalBillServiceTypes = New InsCollection(Of MedicalBillServiceType)
            End If
            Return m_MedicalBillServiceTypes
        End Get
    End Property

    Public ReadOnly Property MedicalBillServiceType(ByVal MedicalBillServiceTypeId As Integer) As MedicalBillServiceType
        Get
            ' item.MedicalBillServiceTypeId is the row's field, and the unqualified name is the
            ' parameter, even though the two differ only in context.
            Return MedicalBillServiceTypes.ItemByKey(Function(item) item.MedicalBillServiceTypeId = MedicalBillServiceTypeId)
        End Get
    End Property

#End Region

#Region " Medical Provider Type "

    ''' <summary>
    ''' Created empty on first access, then filled from the MedicalProviderType table.
    ''' </summary>
    Public ReadOnly Property MedicalProviderTypes() As InsCollection(Of MedicalProviderType)
        Get
            If m_MedicalProviderTypes Is Nothing Then
                m_MedicalProviderTypes = New InsCollection(Of MedicalProviderType)
            End If
            Return m_MedicalProviderTypes
        End Get
    End Property

    Public ReadOnly Property MedicalProviderType(ByVal MedicalProviderTypeId As Integer) As MedicalProviderType
        Get
            ' Same naming case as the bill service lookup: the item-qualified name reads the row,
            ' and the bare name reads the argument.
            Return MedicalProviderTypes.ItemByKey(Function(item) item.MedicalProviderTypeId = MedicalProviderTypeId)
        End Get
    End Property

#End Region

#Region " Medicare Beneficiary Type "

    ''' <summary>
    ''' Backing store for Medicare beneficiary types, shared with the loader.
    ''' </summary>
    Public ReadOnly Property MedicareBeneficiaryTypes() As InsCollection(Of MedicareBeneficiaryType)
        Get
            If m_MedicareBeneficiaryTypes Is Nothing Then
                m_MedicareBeneficiaryTypes = New InsCollection(Of MedicareBeneficiaryType)
            End If
            Return m_MedicareBeneficiaryTypes
        End Get
    End Property

    ''' <summary>
    ''' Matches MedicareBeneficiaryTypeId through ItemByKey.
    ''' </summary>
    Public ReadOnly Property MedicareBeneficiaryType(ByVal medicareBeneficiaryTypeId As Integer) As MedicareBeneficiaryType
        Get
            Return MedicareBeneficiaryTypes.ItemByKey(Function(item) item.MedicareBeneficiaryTypeId = medicareBeneficiaryTypeId)
        End Get
    End Property

#End Region

#Region " Medicare Plan Insurance Type "

    ''' <summary>
    ''' Lazily created collection loaded from the MedicarePlanInsuranceType table.
    ''' </summary>
    Public ReadOnly Property MedicarePlanInsuranceTypes() As InsCollection(Of MedicarePlanInsuranceType)
        Get
            If m_MedicarePlanInsuranceTypes Is Nothing Then
                m_MedicarePlanInsuranceTypes = New InsCollection(Of MedicarePlanInsuranceType)
            End If
            Return m_MedicarePlanInsuranceTypes
        End Get
    End Property

    ''' <summary>
    ''' Id lookup over the plan insurance type collection.
    ''' </summary>
    Public ReadOnly Property MedicarePlanInsuranceType(ByVal medicarePlanInsuranceTypeId As Integer) As MedicarePlanInsuranceType
        Get
            Return MedicarePlanInsuranceTypes.ItemByKey(Function(item) item.MedicarePlanInsuranceTypeId = medicarePlanInsuranceTypeId)
        End Get
    End Property

#End Region

#Region " Medicare Product Liability Type "

    ''' <summary>
    ''' Store for Medicare product liability types, created on first read.
    ''' </summary>
    Public ReadOnly Property MedicareProductLiabilityTypes() As InsCollection(Of MedicareProductLiabilityType)
        Get
            If m_MedicareProductLiabilityTypes Is Nothing Then
                m_MedicareProductLiabilityTypes = New InsCollection(Of MedicareProductLiabilityType)
            End If
            Return m_MedicareProductLiabilityTypes
        End Get
    End Property

    ''' <summary>
    ''' Matches MedicareProductLiabilityTypeId against the argument.
    ''' </summary>
    Public ReadOnly Property MedicareProductLiabilityType(ByVal medicareProductLiabilityTypeId As Integer) As MedicareProductLiabilityType
        Get
            Return MedicareProductLiabilityTypes.ItemByKey(Function(item) item.MedicareProductLiabilityTypeId = medicareProductLiabilityTypeId)
        End Get
    End Property

#End Region

#Region " Medicare Representative Type "

    ''' <summary>
    ''' Lazily created store filled from the MedicareRepresentativeType table.
    ''' </summary>
    Public ReadOnly Property MedicareRepresentativeTypes() As InsCollection(Of MedicareRepresentativeType)
        Get
            If m_MedicareRepresentativeTypes Is Nothing Then
                m_MedicareRepresentativeTypes = New InsCollection(Of MedicareRepresentativeType)
            End If
            Return m_MedicareRepresentativeTypes
        End Get
    End Property

    ''' <summary>
    ''' Id lookup over the representative type collection.
    ''' </summary>
    Public ReadOnly Property MedicareRepresentativeType(ByVal medicareRepresentativeTypeId As Integer) As MedicareRepresentativeType
        Get
            Return MedicareRepresentativeTypes.ItemByKey(Function(item) item.MedicareRepresentativeTypeId = medicareRepresentativeTypeId)
        End Get
    End Property

#End Region

#Region " Medicare Self Insured Type "

    ''' <summary>
    ''' Last collection in this part of the class, created empty on first access like the others.
    ''' </summary>
    Public ReadOnly Property MedicareSelfInsuredTypes() As InsCollection(Of MedicareSelfInsuredType)
        Get
            If m_MedicareSelfInsuredTypes Is Nothing Then
                m_MedicareSelfInsuredTypes = New InsCollection(Of MedicareSelfInsuredType)
            End If
            Return m_MedicareSelfInsuredTypes
        End Get
    End Property

    ''' <summary>
    ''' Matches MedicareSelfInsuredTypeId over the collection above. Before loading, it searches an
    ''' empty list.
    ''' </summary>
    Public ReadOnly Property MedicareSelfInsuredType(ByVal medicareSelfInsuredTypeId As Integer) As MedicareSelfInsuredType
        Get
            Return MedicareSelfInsuredTypes.ItemByKey(Function(item) item.MedicareSelfInsuredTypeId = medicareSelfInsuredTypeId)
        End Get
    End Property

#End Region

#End Region

End Class
End Namespace
