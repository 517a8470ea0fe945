' Adds lookups to SystemData: each method runs one LINQ query over a list property of the class
' and returns either the first match (Nothing when a reference-type item is missing) or all
' matches as a new List, which is empty when none match. No list is written to. Some queries go
' beyond an id match: inclusive date windows kept apart for new business and renewal, 0 or -1
' standing for any value in certain keys, trimmed case-insensitive NAICS searches, and a one-level
' parent walk for package parts. Each call rescans its list, and where several items qualify, list
' order picks the one returned.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

    ''' <summary>
    ''' Scans LiabilityDetailCategoryTypes in order, so with duplicate ids the earliest entry wins,
    ''' and an unknown id returns Nothing rather than throwing. The single-id Get methods below
    ''' follow this same pattern.
    ''' </summary>
    Public Function GetLiabilityDetailCategoryType(ByVal liabilityDetailCategoryTypeId As Integer) As Objects.SystemData.LiabilityDetailCategoryType
        Return (From x As Objects.SystemData.LiabilityDetailCategoryType In LiabilityDetailCategoryTypes Where x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId).FirstOrDefault
    End Function

    ''' <summary>
    ''' Returns every LobPerCompanyState whose LobId equals Lob, across all companies and states.
    ''' ToList builds a fresh list on each call, so adding or removing entries in it does not touch
    ''' LobPerCompanyStates, though the items in it are the same objects.
    ''' </summary>
    Public Function GetLobPerCompanyState(ByVal Lob As Integer) As List(Of Objects.SystemData.LobPerCompanyState)
        Return (From x As Objects.SystemData.LobPerCompanyState In LobPerCompanyStates Where x.LobId = Lob).ToList
    End Function
    ''' <summary>
    ''' companyId must match exactly, but StateId acts as a wildcard when it is 0 or negative, so
    ''' such a row is returned for any stateId. Example with companyId 5 and stateId 20: rows
    ''' (company 5, state 0) and (company 5, state 20) are both returned, while (company 5, state
    ''' 14) is not.
    ''' </summary>
    Public Function GetLobPerCompanyState(ByVal companyId As Integer, ByVal stateId As Integer) As List(Of Objects.SystemData.LobPerCompanyState)
        Return (From x As Objects.SystemData.LobPerCompanyState In LobPerCompanyStates Where (x.CompanyId = companyId AndAlso (If(x.StateId > 0, x.StateId = stateId, True)))).ToList
    End Function

    Public Function GetLocationCode(ByVal locationCodeId As Integer) As Objects.SystemData.LocationCode
        Return (From x As Objects.SystemData.LocationCode In LocationCodes Where x.LocationCodeId = locationCodeId).FirstOrDefault
    End Function
    Public Function GetLossHistoryFault(ByVal lossHistoryFaultId As Integer) As Objects.SystemData.LossHistoryFault
        Return (From x As Objects.SystemData.LossHistoryFault In LossHistoryFaults Where x.LossHistoryFaultId = lossHistoryFaultId).FirstOrDefault
    End Function

    Public Function GetMailingInstructionType(ByVal id As Integer) As Objects.SystemData.MailingInstructionType
        Return (From x As Objects.SystemData.MailingInstructionType In MailingInstructionTypes Where x.MailingInstructionTypeId = id).FirstOrDefault
    End Function

    Public Function GetMajorPeril(ByVal majorPerilId As Integer) As Objects.SystemData.MajorPeril
        Return (From x As Objects.SystemData.MajorPeril In MajorPerils Where x.MajorPerilId = majorPerilId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Picks the first reason for this company-state-lob whose new-business window covers
    ''' effectiveDate, with both bounds inclusive. The comparison uses the full Date value, so time
    ''' of day counts: an effectiveDate of 10:00 on the day a window ends at midnight falls outside
    ''' that window.
    ''' </summary>
    Public Function GetManualTierReason(ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As Objects.SystemData.ManualTierReason
        Return (From x As Objects.SystemData.ManualTierReason In ManualTierReasons Where (x.CompanyStateLobId = companyStateLobId AndAlso x.NewEffectiveDate <= effectiveDate AndAlso x.NewExpirationDate >= effectiveDate)).FirstOrDefault
    End Function
    ''' <summary>
    ''' Same rules as GetManualTierReason, but tested against RenewalEffectiveDate and
    ''' RenewalExpirationDate. Because one row carries both windows, the two methods can return
    ''' different rows for the same date.
    ''' </summary>
    Public Function GetManualTierReasonRenewal(ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As Objects.SystemData.ManualTierReason
        Return (From x As Objects.SystemData.ManualTierReason In ManualTierReasons Where (x.CompanyStateLobId = companyStateLobId AndAlso x.RenewalEffectiveDate <= effectiveDate AndAlso x.RenewalExpirationDate >= effectiveDate)).FirstOrDefault
    End Function
    ''' <summary>
    ''' Matches by id only; no date window or company-state-lob is checked.
    ''' </summary>
    Public Function GetManualTierReasonById(ByVal manualTierReasonId As Integer) As Objects.SystemData.ManualTierReason
        Return (From x As Objects.SystemData.ManualTierReason In ManualTierReasons Where (x.ManualTierReasonId = manualTierReasonId)).FirstOrDefault
    End Function
    ''' <summary>
    ''' VB names are case-insensitive, so x.ManuscriptEndorsementTypeId is the item's property while
    ''' the bare name resolves to the parameter. The same holds for the other lookups whose
    ''' parameter shares the property name.
    ''' </summary>
    Public Function GetManuscriptEndorsementType(ByVal ManuscriptEndorsementTypeId As Integer) As Objects.SystemData.ManuscriptEndorsementType
        Return (From x As Objects.SystemData.ManuscriptEndorsementType In ManuscriptEndorsementTypes Where x.ManuscriptEndorsementTypeId = ManuscriptEndorsementTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Both keys must match. A marital status with no row for the given user type returns Nothing,
    ''' even if it has rows for other user types.
    ''' </summary>
    Public Function GetMaritalStatusUserType(ByVal maritalStatusId As Integer, ByVal userTypeId As Integer) As Objects.SystemData.MaritalStatusUserType
        Return (From x As Objects.SystemData.MaritalStatusUserType In Me.MaritalStatusUserTypes Where x.MaritalStatusId = maritalStatusId AndAlso x.UserTypeId = userTypeId).FirstOrDefault
    End Function
    Public Function GetMaritalStatus(ByVal maritalStatusId As Integer) As Objects.SystemData.MaritalStatus
        Return (From x As Objects.SystemData.MaritalStatus In MaritalStatuses Where x.MaritalStatusId = maritalStatusId).FirstOrDefault
    End Function
    Public Function GetMedicalBillServiceType(ByVal medicalServiceTypeId As Integer) As Objects.SystemData.MedicalBillServiceType
        Return (From x As Objects.SystemData.MedicalBillServiceType In MedicalBillServiceTypes Where x.MedicalBillServiceTypeId = medicalServiceTypeId).FirstOrDefault
    End Function
    Public Function GetMedicalProviderType(ByVal MedicalProviderTypeId As Integer) As Objects.SystemData.MedicalProviderType
        Return (From x As Objects.SystemData.MedicalProviderType In Me.MedicalProviderTypes Where x.MedicalProviderTypeId = MedicalProviderTypeId).FirstOrDefault
    End Function
    Public Function GetMedicareBeneficiaryType(ByVal medicareBeneficiaryTypeId As Integer) As Objects.SystemData.MedicareBeneficiaryType
        Return (From x As Objects.SystemData.MedicareBeneficiaryType In MedicareBeneficiaryTypes Where x.MedicareBeneficiaryTypeId = medicareBeneficiaryTypeId).FirstOrDefault
    End Function
    Public Function GetMedicarePlanInsuranceType(ByVal medicarePlanInsuranceTypeId As Integer) As Objects.SystemData.MedicarePlanInsuranceType
        Return (From x As Objects.SystemData.MedicarePlanInsuranceType In MedicarePlanInsuranceTypes Where x.MedicarePlanInsuranceTypeId = medicarePlanInsuranceTypeId).FirstOrDefault
    End Function
    Public Function GetMedicareProductLiabilityType(ByVal MedicareProductLiabilityTypeId As Integer) As Objects.SystemData.MedicareProductLiabilityType
        Return (From x As Objects.SystemData.MedicareProductLiabilityType In Me.MedicareProductLiabilityTypes Where x.MedicareProductLiabilityTypeId = MedicareProductLiabilityTypeId).FirstOrDefault
    End Function
    Public Function GetMedicareRepresentativeType(ByVal MedicareRepresentativeTypeId As Integer) As Objects.SystemData.MedicareRepresentativeType
        Return (From x As Objects.SystemData.MedicareRepresentativeType In Me.MedicareRepresentativeTypes Where x.MedicareRepresentativeTypeId = MedicareRepresentativeTypeId).FirstOrDefault
    End Function
    Public Function GetMedicareSelfInsuredType(ByVal medicareSelfInsuredTypeId As Integer) As Objects.SystemData.MedicareSelfInsuredType
        Return (From x As Objects.SystemData.MedicareSelfInsuredType In MedicareSelfInsuredTypes Where x.MedicareSelfInsuredTypeId = medicareSelfInsuredTypeId).FirstOrDefault
    End Function
    Public Function GetMIBOrderStatus(ByVal MIBOrderStatusId As Integer) As Objects.SystemData.MIBOrderStatus
        Return (From x As Objects.SystemData.MIBOrderStatus In MIBOrderStatuses Where x.MIBOrderStatusId = MIBOrderStatusId).FirstOrDefault
    End Function
    Public Function GetMilestoneType(ByVal milestoneTypeId As Integer) As Objects.SystemData.MilestoneType
        Return (From x As Objects.SystemData.MilestoneType In MilestoneTypes Where x.MilestoneTypeId = milestoneTypeId).FirstOrDefault
    End Function
    Public Function GetMobileHomeParkClosureReason(ByVal MobileHomeParkClosureReasonId As Integer) As Objects.SystemData.MobileHomeParkClosureReason
        Return (From x As Objects.SystemData.MobileHomeParkClosureReason In MobileHomeParkClosureReasons Where x.MobileHomeParkClosureReasonId = MobileHomeParkClosureReasonId).FirstOrDefault
    End Function
    Public Function GetMobileHomeParkType(ByVal mobileHomeParkTypeId As Integer) As Objects.SystemData.MobileHomeParkType
        Return (From x As Objects.SystemData.MobileHomeParkType In MobileHomeParkTypes Where x.MobileHomeParkTypeId = mobileHomeParkTypeId).FirstOrDefault
    End Function
    Public Function GetModelSqlScript(ByVal ModelSqlScriptId As Integer) As Objects.SystemData.ModelSqlScript
        Return (From x As Objects.SystemData.ModelSqlScript In ModelSqlScripts Where x.ModelSQLScriptId = ModelSqlScriptId).FirstOrDefault
    End Function
    Public Function GetModifierGroup(ByVal modifierGroupId As Integer) As Objects.SystemData.ModifierGroup
        Return (From x As Objects.SystemData.ModifierGroup In Me.ModifierGroups Where x.ModifierGroupId = modifierGroupId).FirstOrDefault
    End Function
    Public Function GetNAICSType(ByVal naicsTypeId As Integer) As Objects.SystemData.NAICSType
        Return (From x As Objects.SystemData.NAICSType In NAICSTypes Where x.NAICSTypeId = naicsTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' A Nothing naicsCode throws on .Length. The slice is taken before trimming, so leading spaces
    ''' use up part of the six characters: " 123456" becomes " 12345", whose trimmed length is 5.
    ''' </summary>
    Public Function GetNAICSTypeFromCompositeCode(ByVal naicsCode As String) As Objects.SystemData.NAICSType
        'get sub code
        Dim tempNaicSubCodeLevel6 As String = If(naicsCode.Length < 6, naicsCode.Substring(0, naicsCode.Length), naicsCode.Substring(0, 6))
        ' Based on the sub code and predefined level get the NAICSType
        Dim tempCodeLength As Integer = tempNaicSubCodeLevel6.Trim.Length
        ' Searches the codes that begin with the sub code and keeps the first one, in NAICSTypes
        ' order, whose CodeLength is at least the sub code's trimmed length. Example: "1234567" is
        ' cut to "123456" (length 6), so only entries that start with 123456 and have CodeLength 6
        ' or more qualify. For "12" (length 2), any entry starting with 12 qualifies, and the
        ' earliest one in the list is returned whatever its depth.
        Return (From x As Objects.SystemData.NAICSType In GetNAICSTypesFromCode(tempNaicSubCodeLevel6) Where x.CodeLength >= tempCodeLength).FirstOrDefault
    End Function
    ''' <summary>
    ''' Both sides are trimmed and lower-cased with the invariant culture before the prefix test, so
    ''' the argument " 12" finds code "1234". An item whose Code is Nothing, or a Nothing code
    ''' argument, throws.
    ''' </summary>
    Public Function GetNAICSTypesFromCode(ByVal code As String) As List(Of Objects.SystemData.NAICSType)
        Return (From x As Objects.SystemData.NAICSType In NAICSTypes Where x.Code.Trim.ToLowerInvariant.StartsWith(code.Trim.ToLowerInvariant)).ToList
    End Function
    ''' <summary>
    ''' Keeps only descriptions that begin with the text, after the same trimming and invariant
    ''' lower-casing as GetNAICSTypesFromCode: "farm" finds "Farm labor" but not "Dairy farming".
    ''' </summary>
    Public Function GetNAICSTypesFromDescription(ByVal description As String) As List(Of Objects.SystemData.NAICSType)
        Return (From x As Objects.SystemData.NAICSType In NAICSTypes Where x.Description.Trim.ToLowerInvariant.StartsWith(description.Trim.ToLowerInvariant)).ToList
    End Function
    ''' <summary>
    ''' Matches the text anywhere within each trimmed, lower-cased description, so "farm" also finds
    ''' "Dairy farming".
    ''' </summary>
    Public Function GetNAICSTypesFromPartialDescription(ByVal description As String) As List(Of Objects.SystemData.NAICSType)
        Return (From x As Objects.SystemData.NAICSType In NAICSTypes Where x.Description.Trim.ToLowerInvariant.Contains(description.Trim.ToLowerInvariant)).ToList
    End Function
    Public Function GetNameAddressSource(ByVal nameAddressSourceId As Integer) As Objects.SystemData.NameAddressSource
        Return (From x As Objects.SystemData.NameAddressSource In NameAddressSources Where x.NameAddressSourceId = nameAddressSourceId).FirstOrDefault
    End Function
    Public Function GetNameAddressSourceSearchTypeLinks(ByVal searchTypeId As Integer) As List(Of Objects.SystemData.NameAddressSourceSearchTypeLink)
        Return (From x As Objects.SystemData.NameAddressSourceSearchTypeLink In NameAddressSourceSearchTypeLinks Where x.SearchTypeId = searchTypeId).ToList
    End Function
    ''' <summary>
    ''' Filters by equality, not by truth: the argument is compared with DisplayForClaimsAdd, so
    ''' passing False returns the levels whose flag is off rather than every level.
    ''' </summary>
    Public Function GetNotesAttachLevelForClaimsAdd(ByVal isDriverNotes As Boolean) As List(Of Objects.SystemData.NotesAttachLevel)
        Return (From x As Objects.SystemData.NotesAttachLevel In NotesAttachLevels Where x.DisplayForClaimsAdd = isDriverNotes).ToList
    End Function
    ''' <summary>
    ''' Applies the same equality filter as GetNotesAttachLevelForClaimsAdd, but to
    ''' DisplayForClaimsFilter.
    ''' </summary>
    Public Function GetNotesAttachLevelForFilter(ByVal isDriverNotes As Boolean) As List(Of Objects.SystemData.NotesAttachLevel)
        Return (From x As Objects.SystemData.NotesAttachLevel In NotesAttachLevels Where x.DisplayForClaimsFilter = isDriverNotes).ToList
    End Function
    Public Function GetNotesAttachLevel(ByVal notesAttachLevelId As Integer) As Objects.SystemData.NotesAttachLevel
        Return (From x As Objects.SystemData.NotesAttachLevel In NotesAttachLevels Where x.NotesAttachLevelId = notesAttachLevelId).FirstOrDefault
    End Function
    Public Function GetNotesType(ByVal notesTypeId As Integer) As Objects.SystemData.NotesType
        Return (From x As Objects.SystemData.NotesType In NotesTypes Where x.NotesTypeId = notesTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Returns one NotesType: the first entry in list order that is Enabled or has notesTypeId. The
    ''' entry with that id comes back only when no enabled entry stands before it in NotesTypes.
    ''' </summary>
    Public Function GetEnabledNotesTypes(ByVal notesTypeId As Integer) As Objects.SystemData.NotesType
        Return (From x As Objects.SystemData.NotesType In NotesTypes Where (x.Enabled OrElse x.NotesTypeId = notesTypeId)).FirstOrDefault
    End Function
    Public Function GetNotificationCategory(ByVal NotificationCategoryId As Integer) As Objects.SystemData.NotificationCategory
        Return (From x As Objects.SystemData.NotificationCategory In NotificationCategories Where x.NotificationCategoryId = NotificationCategoryId).FirstOrDefault
    End Function
    Public Function GetNotificationReason(ByVal notificationReasonId As Integer) As Objects.SystemData.NotificationReason
        Return (From x As Objects.SystemData.NotificationReason In NotificationReasons Where x.NotificationReasonId = notificationReasonId).FirstOrDefault
    End Function
    Public Function GetNotificationStatus(ByVal NotificationStatusId As Integer) As Objects.SystemData.NotificationStatus
        Return (From x As Objects.SystemData.NotificationStatus In NotificationStatuses Where x.NotificationStatusId = NotificationStatusId).FirstOrDefault
    End Function
    Public Function GetNotificationType(ByVal NotificationTypeId As Integer) As Objects.SystemData.NotificationType
        Return (From x As Objects.SystemData.NotificationType In NotificationTypes Where x.NotificationTypeId = NotificationTypeId).FirstOrDefault
    End Function
    Public Function GetOdometerReadingType(ByVal odometerReadingTypeId As Integer) As Objects.SystemData.OdometerReadingType
        Return (From x As Objects.SystemData.OdometerReadingType In OdometerReadingTypes Where x.OdometerReadingTypeId = odometerReadingTypeId).FirstOrDefault
    End Function
    Public Function GetOutputType(ByVal outputTypeId As Integer) As Objects.SystemData.OutputType
        Return (From x As Objects.SystemData.OutputType In OutputTypes Where x.OutputTypeId = outputTypeId).FirstOrDefault
    End Function

    ''' <summary>
    ''' In the OrElse branch, ?. gives Nothing when the parent is not found, and If(..., False)
    ''' turns that Nothing into False. Example for companyStateLobId 7: part 10 (lob 7, parent 0) is
    ''' kept, and part 11 (lob 9, parent 10) is kept through its parent. Part 12 (lob 7, parent 11)
    ''' is dropped because parent 11 carries 9.
    ''' </summary>
    Public Function GetPackagePartType(ByVal companyStateLobId As Integer) As List(Of Objects.SystemData.PackagePartType)
        ' Returns the top-level parts of this company-state-lob (parent id 0) plus the parts whose
        ' parent belongs to it. A child's own CompanyStateLobId is not checked. Only one level is
        ' followed, so a grandchild is kept only when its direct parent carries this id. Each
        ' child costs another scan of PackagePartTypes through the PackagePartType property (in
        ' SystemData.MIBToPolicyPromo.vb); a part whose parent is not found is left out.
        ' Results come back ordered by TableOrder.
        Return (From x As Objects.SystemData.PackagePartType In PackagePartTypes
                Where (x.CompanyStateLobId = companyStateLobId AndAlso x.ParentPackagePartTypeId = 0) OrElse If(PackagePartType(x.ParentPackagePartTypeId)?.CompanyStateLobId = companyStateLobId, False)
                Order By x.TableOrder).ToList
    End Function
    ''' <summary>
    ''' GetPayrollDeductionTypeById runs the identical query, so either name returns the same item
    ''' for a given id.
    ''' </summary>
    Public Function GetPayrollDeductionType(ByVal payrollDeductionTypeId As Integer) As Objects.SystemData.PayrollDeductionType
        Return (From x As Objects.SystemData.PayrollDeductionType In PayrollDeductionTypes Where x.PayrollDeductionTypeId = payrollDeductionTypeId).FirstOrDefault
    End Function
    Public Function GetPayrollDeductionTypeById(ByVal payrollDeductionTypeId As Integer) As Objects.SystemData.PayrollDeductionType
        Return (From x As Objects.SystemData.PayrollDeductionType In PayrollDeductionTypes Where x.PayrollDeductionTypeId = payrollDeductionTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Reads the PDetailFieldsType list. The VB = comparison follows the project's Option Compare
    ''' setting for case, and nothing is trimmed, unlike in the NAICS text searches.
    ''' </summary>
    Public Function GetPDetailFieldsType(ByVal fieldName As String) As Objects.SystemData.PDetailFieldsType
        Return (From x As Objects.SystemData.PDetailFieldsType In PDetailFieldsType Where x.FieldName = fieldName).FirstOrDefault
    End Function
    ''' <summary>
    ''' Uses the same exact-name rule as GetPDetailFieldsType, against the PDetailTablesType list.
    ''' </summary>
    Public Function GetPDetailTablesType(ByVal tableName As String) As Objects.SystemData.PDetailTablesType
        Return (From x As Objects.SystemData.PDetailTablesType In PDetailTablesType Where x.TableName = tableName).FirstOrDefault
    End Function
    Public Function GetPerilType(ByVal perilTypeId As Integer) As Objects.SystemData.PerilType
        Return (From x As Objects.SystemData.PerilType In PerilTypes Where x.PerilTypeId = perilTypeId).FirstOrDefault
    End Function
    Public Function GetPhoneType(ByVal phoneTypeId As Integer) As Objects.SystemData.PhoneType
        Return (From x As Objects.SystemData.PhoneType In PhoneTypes Where x.PhoneTypeId = phoneTypeId).FirstOrDefault
    End Function
    Public Function GetPolicyFormStatusCode(ByVal policyFormStatusCodeId As Integer) As Objects.SystemData.PolicyFormStatusCode
        Return (From x As Objects.SystemData.PolicyFormStatusCode In PolicyFormStatusCodes Where x.PolicyFormStatusCodeId = policyFormStatusCodeId).FirstOrDefault
    End Function
    Public Function GetPrintDistributionType(ByVal PrintDistributionTypeId As Integer) As Objects.SystemData.PrintDistributionType
        Return (From x As Objects.SystemData.PrintDistributionType In PrintDistributionTypes Where x.PrintDistributionTypeId = PrintDistributionTypeId).FirstOrDefault
    End Function
    Public Function GetPolicyPromoTypeCategory(ByVal policyPromoTypeId As Integer, ByVal effectiveDate As InsDateTime, ByVal companyStateLobId As Integer) As Objects.SystemData.PolicyPromoCategory
        ' Both date bounds are inclusive. An entry with CompanyStateLobId 0 applies to every
        ' company-state-lob. When both a specific entry and a 0 entry match, the one earlier in
        ' PolicyPromoCategories wins, whichever is more specific.
        Return (From x As Objects.SystemData.PolicyPromoCategory In PolicyPromoCategories
                Where (x.PolicyPromoTypeId = policyPromoTypeId AndAlso x.NewEffectiveDate <= CDate(effectiveDate) AndAlso x.NewExpirationDate >= CDate(effectiveDate) AndAlso (x.CompanyStateLobId = companyStateLobId OrElse x.CompanyStateLobId = 0))).FirstOrDefault
    End Function
    ''' <summary>
    ''' Renewal counterpart of GetPolicyPromoTypeCategory. The filters are identical, except that
    ''' effectiveDate is tested against RenewalEffectiveDate and RenewalExpirationDate, both bounds
    ''' inclusive.
    ''' </summary>
    Public Function GetPolicyPromoTypeCategoryRenewal(ByVal policyPromoTypeId As Integer, ByVal effectiveDate As InsDateTime, ByVal companyStateLobId As Integer) As Objects.SystemData.PolicyPromoCategory
        Return (From x As Objects.SystemData.PolicyPromoCategory In PolicyPromoCategories
                Where (x.PolicyPromoTypeId = policyPromoTypeId AndAlso x.RenewalEffectiveDate <= CDate(effectiveDate) AndAlso x.RenewalExpirationDate >= CDate(effectiveDate) AndAlso (x.CompanyStateLobId = companyStateLobId OrElse x.CompanyStateLobId = 0))).FirstOrDefault
    End Function
    ''' <summary>
    ''' Matches by PolicyPromoCategoryId alone; no date window, promo type or company-state-lob is
    ''' checked.
    ''' </summary>
    Public Function GetPolicyPromoCategory(ByVal PolicyPromoCategoryId As Integer) As Objects.SystemData.PolicyPromoCategory
        Return (From x As Objects.SystemData.PolicyPromoCategory In PolicyPromoCategories Where x.PolicyPromoCategoryId = PolicyPromoCategoryId).FirstOrDefault
    End Function
    Public Function GetPolicyPromoCategoryStatic(ByVal PolicyPromoCategoryId As Integer) As Objects.SystemData.PolicyPromoCategoryStatic
        ' Reads PolicyPromoCategoriesStatic, a separate list from PolicyPromoCategories, and returns
        ' its PolicyPromoCategoryStatic type.
        Return (From x As Objects.SystemData.PolicyPromoCategoryStatic In PolicyPromoCategoriesStatic Where x.PolicyPromoCategoryId = PolicyPromoCategoryId).FirstOrDefault
    End Function
    Public Function GetPolicyPromoType(ByVal PolicyPromoTypeId As Integer) As Objects.SystemData.PolicyPromoType
        Return (From x As Objects.SystemData.PolicyPromoType In PolicyPromoTypes Where x.PolicyPromoTypeId = PolicyPromoTypeId).FirstOrDefault
    End Function
    Public Function GetPolicyStatusCode(ByVal policyStatusCodeId As Integer) As Objects.SystemData.PolicyStatusCode
        Return (From x As Objects.SystemData.PolicyStatusCode In PolicyStatusCodes Where x.PolicyStatusCodeId = policyStatusCodeId).FirstOrDefault
    End Function
    Public Function GetPolicyTermType(ByVal PolicyTermTypeId As Integer) As Objects.SystemData.PolicyTermType
        Return (From x As Objects.SystemData.PolicyTermType In PolicyTermTypes Where x.PolicyTermTypeId = PolicyTermTypeId).FirstOrDefault
    End Function
    Public Function GetPolicyUnderwritingCodeType(ByVal policyUnderwritingCodeTypeId As Integer) As Objects.SystemData.PolicyUnderwritingCodeType
        Return (From x As Objects.SystemData.PolicyUnderwritingCodeType In PolicyUnderwritingCodeTypes Where x.PolicyUnderwritingCodeTypeId = policyUnderwritingCodeTypeId).FirstOrDefault
    End Function
    Public Function GetPolicyUnderwritingTab(ByVal policyUnderwritingTabId As Integer) As Objects.SystemData.PolicyUnderwritingTab
        Return (From x As Objects.SystemData.PolicyUnderwritingTab In PolicyUnderwritingTabs Where x.PolicyUnderwritingTabId = policyUnderwritingTabId).FirstOrDefault
    End Function
    Public Function GetPPCMatchType(ByVal PPCMatchTypeId As Integer) As Objects.SystemData.PPCMatchType
        Return (From x As Objects.SystemData.PPCMatchType In PPCMatchTypes Where x.PPCMatchTypeId = PPCMatchTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Does an exact string match on MatchCode with VB = semantics and no trimming. A code that
    ''' matches no entry returns Nothing.
    ''' </summary>
    Public Function GetPPCMatchTypeFromCode(ByVal matchCode As String) As Objects.SystemData.PPCMatchType
        Return (From x As Objects.SystemData.PPCMatchType In PPCMatchTypes Where x.MatchCode = matchCode).FirstOrDefault
    End Function
    Public Function GetPrefix(ByVal prefixId As Integer) As Objects.SystemData.Prefix
        Return (From x As Objects.SystemData.Prefix In Prefixes Where x.PrefixId = prefixId).FirstOrDefault
    End Function
    Public Function GetPrintExportStatus(ByVal printExportStatusId As Integer) As Objects.SystemData.PrintExportStatus
        Return (From x As Objects.SystemData.PrintExportStatus In PrintExportStatusList Where x.PrintExportStatusId = printExportStatusId).FirstOrDefault
    End Function
    Public Function GetPrintFormType(ByVal printFormTypeId As Integer) As Objects.SystemData.PrintFormType
        Return (From x As Objects.SystemData.PrintFormType In PrintFormTypes Where x.PrintFormTypeId = printFormTypeId).FirstOrDefault
    End Function
    Public Function GetPrintReason(ByVal printReasonId As Integer) As Objects.SystemData.PrintReason
        Return (From x As Objects.SystemData.PrintReason In PrintReasons Where x.PrintReasonId = printReasonId).FirstOrDefault
    End Function
    Public Function GetPrintRecipient(ByVal printRecipientId As Integer) As Objects.SystemData.PrintRecipient
        Return (From x As Objects.SystemData.PrintRecipient In PrintRecipients Where x.PrintRecipientId = printRecipientId).FirstOrDefault
    End Function
    Public Function GetPrintRule(ByVal printRuleId As Integer) As Objects.SystemData.PrintRule
        Return (From x As Objects.SystemData.PrintRule In PrintRules Where x.PrintRuleId = printRuleId).FirstOrDefault
    End Function
    Public Function GetPrintSort(ByVal printSortId As Integer) As Objects.SystemData.PrintSort
        Return (From x As Objects.SystemData.PrintSort In PrintSorts Where x.PrintSortId = printSortId).FirstOrDefault
    End Function
    Public Function GetPrintType(ByVal printTypeId As Integer) As Objects.SystemData.PrintType
        Return (From x As Objects.SystemData.PrintType In PrintTypes Where x.PrintTypeId = printTypeId).FirstOrDefault
    End Function
    Public Function GetPremiumBasis(ByVal premiumBasisId As Integer) As Objects.SystemData.PremiumBasis
        Return (From x As Objects.SystemData.PremiumBasis In PremiumBases Where x.PremiumBasisId = premiumBasisId).FirstOrDefault
    End Function

    ''' <summary>
    ''' A -1 in ProgramTypeId or FormTypeId matches any requested value. CompanyStateLobId must
    ''' match exactly, unlike the policy promo lookups, where 0 is a wildcard, and the StartDate to
    ''' EndDate range is inclusive. Example: a link (coverage 50, program -1, form 3, lob 7) whose
    ''' dates span effectiveDate is returned for program 2 and form 3, but not for form 4.
    ''' </summary>
    Public Function GetProgramTypeExcludedCoverageCodeLinks(ByVal coverageCodeId As Integer, ByVal programTypeId As Integer, formTypeId As Integer, ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As List(Of Objects.SystemData.ProgramTypeExcludedCoverageCodeLink)
        Return (From x As Objects.SystemData.ProgramTypeExcludedCoverageCodeLink In ProgramTypeExcludedCoverageCodeLinks Where (x.CoverageCodeId = coverageCodeId AndAlso (x.ProgramTypeId = programTypeId OrElse x.ProgramTypeId = -1) AndAlso (x.FormTypeId = formTypeId OrElse x.FormTypeId = -1) AndAlso (x.CompanyStateLobId = companyStateLobId AndAlso x.StartDate <= effectiveDate) AndAlso x.EndDate >= effectiveDate)).ToList
    End Function

    ''' <summary>
    ''' Applies the same filters as GetProgramTypeExcludedCoverageCodeLinks without the coverage
    ''' code. It therefore yields every excluded link in force for the program, form,
    ''' company-state-lob and date.
    ''' </summary>
    Public Function GetProgramTypeExcludedCoverageCodeLinksForPolicy(ByVal programTypeId As Integer, formTypeId As Integer, ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As List(Of Objects.SystemData.ProgramTypeExcludedCoverageCodeLink)
        Return (From x As Objects.SystemData.ProgramTypeExcludedCoverageCodeLink In ProgramTypeExcludedCoverageCodeLinks Where ((x.ProgramTypeId = programTypeId OrElse x.ProgramTypeId = -1) AndAlso (x.FormTypeId = formTypeId OrElse x.FormTypeId = -1) AndAlso (x.CompanyStateLobId = companyStateLobId AndAlso x.StartDate <= effectiveDate) AndAlso x.EndDate >= effectiveDate)).ToList
    End Function
    Public Function GetQuoteSource(ByVal quoteSourceId As Integer) As Objects.SystemData.QuoteSource
        Return (From x As Objects.SystemData.QuoteSource In QuoteSources Where x.QuoteSourceId = quoteSourceId).FirstOrDefault
    End Function
    Public Function GetQuoteType(ByVal quoteTypeId As Integer) As Objects.SystemData.QuoteType
        Return (From x As Objects.SystemData.QuoteType In QuoteTypes Where x.QuoteTypeId = quoteTypeId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Matches on RatingVersionId. The overload below matches on the separate VersionId field and
    ''' adds renewal dates.
    ''' </summary>
    Public Function GetRatingVersion(ByVal ratingVersionId As Integer) As Objects.SystemData.RatingVersion
        Return (From x As Objects.SystemData.RatingVersion In Me.RatingVersions Where x.RatingVersionId = ratingVersionId).FirstOrDefault
    End Function
    ''' <summary>
    ''' Uses only renewal windows, skips entries flagged ExcludeFromRenewal, and drops the time of
    ''' day on both sides with .Date. Both effectiveDate and expirationDate must fall in the same
    ''' row's window, so a term that crosses a window boundary gets Nothing. With a window from day
    ''' 1 to day 365, a term from day 180 to day 545 finds no row.
    ''' </summary>
    Public Function GetRatingVersion(ByVal versionId As Integer, ByVal effectiveDate As Date, ByVal expirationDate As Date) As Objects.SystemData.RatingVersion
        Return (From i In Me.RatingVersions Where i.VersionId = versionId AndAlso Not i.ExcludeFromRenewal AndAlso i.RenewalEffectiveDate.Date <= effectiveDate.Date AndAlso i.RenewalExpirationDate.Date >= effectiveDate.Date AndAlso i.RenewalEffectiveDate.Date <= expirationDate.Date AndAlso i.RenewalExpirationDate.Date >= expirationDate.Date).FirstOrDefault
    End Function

End Class
End Namespace
