' Holds the fixed text of each user authority, grouped into one NotInheritable class per
' application area, such as outside reports, claims, payees, claim transactions, accounting and
' agency administration. Every member is a Public Const set to a string literal, so the classes
' keep no state, need no instance and require no order of calls. Const values are compile-time
' constants, so each referencing assembly embeds the literal itself and sees an edited value only
' after it is rebuilt. Some texts recur in more than one class, so a value alone does not identify
' its area.
Namespace Enums.Authorities
    ''' <summary>
    ''' Authorities for outside report and data services. Each block under a heading comment belongs
    ''' to the service that heading names, and only the service word inside a text ties the value to
    ''' that service.
    ''' </summary>
    Public NotInheritable Class ThirdParty
        ' Report Authorities
        Public Const DeleteReport As String = "Delete Report"
        ''' <summary>
        ''' Order Report, Print Report and View Report name no service. Texts further down, such as
        ''' Order APlus Report, are therefore different values and are not covered by these.
        ''' </summary>
        Public Const OrderReport As String = "Order Report"
        Public Const PrintReport As String = "Print Report"
        Public Const ViewReport As String = "View Report"

        ' MVR Order Auths
        Public Const CanEditImportedLossHistoryInformation As String = "Can Edit Imported Loss History Information"
        ''' <summary>
        ''' Sits under the MVR heading, while Can View MVR Report is placed in the next block, under
        ''' the Clue heading. Locate MVR texts by their value, not by the heading above them.
        ''' </summary>
        Public Const CanEditMVRInformation As String = "Can Edit MVR Information"

        ' Clue Auths
        Public Const CanViewMVRReport As String = "Can View MVR Report"
        Public Const CanViewCluePropertyReport As String = "Can View Clue Property Report"
        Public Const CanViewClueAutoReport As String = "Can View Clue Auto Report"

        ' Credit Ordering Auths
        Public Const CanViewCreditReport As String = "Can View Credit Report"

        ' DHI 
        Public Const ViewRawData As String = "View Raw Data"
        ''' <summary>
        ''' Forced DMV ordering has its own text in this block, apart from the block's plain
        ''' ordering text three lines below.
        ''' </summary>
        Public Const OrderForcedDMV As String = "Order Forced DMV"
        ''' <summary>
        ''' Unlike most entries in this block, the text names no service, so nothing in the value
        ''' ties it to the block's heading.
        ''' </summary>
        Public Const CanOrderReportsOnPolicyNotAcquired As String = "Can Order Reports On Policy Not Acquired"
        Public Const AccountSetup As String = "Account Setup"
        Public Const CanOrderDHI As String = "Can Order DHI"
        Public Const AllowAutomaticOrderDHI As String = "Allow Automatic Order DHI"
        ''' <summary>
        ''' Allow Automatic Order is the leading part of several longer texts in this class, such as
        ''' the one on the line above. A prefix or contains match on this value would also hit them,
        ''' so only an exact comparison tells them apart.
        ''' </summary>
        Public Const AllowAutomaticOrder As String = "Allow Automatic Order"
        Public Const CanEditDHIInformation As String = "Can Edit DHI Information"

        ' Metro Police 
        Public Const CanOrderMetroPoliceReport As String = "Can Order Metropolitan Police Report"
        ''' <summary>
        ''' Forcing a duplicate order is a separate value from ordering itself on the line above.
        ''' The two texts share only their first word.
        ''' </summary>
        Public Const CanForceDuplicateOrderMetroPoliceReport As String = "Can Force Duplicate Order of Metropolitan Police Report"
        Public Const CanGenerateManualInquiryMetroPoliceReport As String = "Can Generate Manual Inquiry of Metropolitan Police Report"
        Public Const CanViewMetroPoliceReport As String = "Can View Metropolitan Police Report"

        ' Commercial Prefill
        Public Const CanManualOrderCommercialPrefill As String = "Can Manual Order Commercial Prefill"

        ' Transunion
        Public Const CanOrderTransUnion As String = "Can Order TransUnion"
        Public Const AllowAutomaticOrderTransUnion As String = "Allow Automatic Order TransUnion"
        ''' <summary>
        ''' The value of CanOrderCarfax, further down, is the leading part of this text. Only an
        ''' exact comparison separates the two.
        ''' </summary>
        Public Const CanOrderCARFAXwithTransUnionVHS As String = "Can Order CARFAX with TransUnion VHS"
        ''' <summary>
        ''' The override text sits in this block but does not contain the block's service word.
        ''' </summary>
        Public Const AllowLocationInsightScoreUserOverride As String = "Allow Location Insight Score User Override"

        ' Copart
        Public Const CanAddViewRequestCopartSalvage As String = "Can Add/View/Request Copart Salvage"

        ' APLUS
        Public Const DeleteImportedDriver As String = "Delete Imported Driver"
        ''' <summary>
        ''' Texts in this block put of before the service word, while AllowAutomaticOrderDHI and
        ''' AllowAutomaticOrderTransUnion put the service word straight after Order. No single
        ''' pattern produces all the automatic-order texts.
        ''' </summary>
        Public Const AllowAutomaticOrderOfAPlus As String = "Allow Automatic Order of APlus"
        Public Const OrderAPlusReport As String = "Order APlus Report"

        ' Experian
        Public Const CanOrderExperianAutoCheck = "Can Order Experian"
        ''' <summary>
        ''' Like the line above, it has no As clause, and its text ends at the service name.
        ''' </summary>
        Public Const AllowAutomaticOrderExperianAutoCheck = "Allow Automatic Order Experian"

        ' Lexis ID
        Public Const CanOrderLexisId As String = "Can Order Lexis ID"

        'RCPOS
        Public Const CanOrderRCPOS As String = "Can Order RCPOS"
        ''' <summary>
        ''' Viewing raw scores here is a separate text from the broader View Raw Data in the DHI
        ''' block.
        ''' </summary>
        Public Const ViewRawRCPOSScores As String = "View Raw RCPOS Scores"

        ' Coverage Verifier
        Public Const AllowAutomaticOrderOfCoverageVerifier As String = "Allow Automatic Order of Coverage Verifier"
        ''' <summary>
        ''' One automatic-order text and one manual order text per service, a pairing repeated in
        ''' several blocks of this class.
        ''' </summary>
        Public Const OrderCoverageVerifier As String = "Order Coverage Verifier"

        ''' <summary>
        ''' Sits under no heading, and its text names no service.
        ''' </summary>
        Public Const InitiateFloodQuote As String = "Initiate Flood Quote"

        ''' <summary>
        ''' The view and edit texts differ only in their first word. The slash inside each is part
        ''' of the value.
        ''' </summary>
        Public Const ViewSambaSafetyADRConnectPassword As String = "View SambaSafety/ADR Connect Password"
        Public Const EditSambaSafetyADRConnectPassword As String = "Edit SambaSafety/ADR Connect Password"

        ' CARFAX
        Public Const CanOrderCarfax As String = "Can Order CARFAX"
        ''' <summary>
        ''' Viewing and ordering have separate texts. The value of CanOrderCarfax is also the start
        ''' of the value of CanOrderCARFAXwithTransUnionVHS.
        ''' </summary>
        Public Const CanViewCARFAX As String = "Can View CARFAX"
        ''' <summary>
        ''' A separate vehicle-history ordering text. It is not equal to either of the two texts
        ''' above whose member names end in AutoCheck, because their values end at the service name.
        ''' </summary>
        Public Const CanOrderAutoCheckVehicleHistory As String = "Can Order Auto Check Vehicle History"
        ' UDI
        Public Const CanOrderUDI As String = "Can Order UDI"
        ' RVP
        Public Const AllowAutomaticOrderRVPDriverSearch As String = "Allow Automatic Order RVP Driver Search"
        ''' <summary>
        ''' The RVP block pairs an order text with manual-import texts for reported and for rejected
        ''' drivers, plus an edit text. The reported and rejected texts differ in one word.
        ''' </summary>
        Public Const CanOrderRVPDriverSearchReport As String = "Can Order RVP Driver Search Report"
        Public Const CanManuallyImportReportedRVPDriverSearchDriver As String = "Can Manually Import Reported RVP Driver Search Driver"
        Public Const CanManuallyImportRejectedRVPDriverSearchDriver As String = "Can Manually Import Rejected RVP Driver Search Driver"
        ''' <summary>
        ''' Differs from Can Edit Imported Driver in the discovery block only by the RVP word in the
        ''' middle, which is enough to make the two values unequal.
        ''' </summary>
        Public Const CanEditRVPImportedDriver As String = "Can Edit RVP Imported Driver"

        ' Address Verification
        Public Const AllowAutomaticOrderAddressVerification As String = "Allow Automatic Order Address Verification"
        ''' <summary>
        ''' Address verification and, below it, property risk info each follow the same two-text
        ''' pattern: one Allow Automatic Order text and one Can Order text.
        ''' </summary>
        Public Const CanOrderAddressVerification As String = "Can Order Address Verification"
        ' Property Risk Info
        Public Const AllowAutomaticOrderPropertyRiskInfo As String = "Allow Automatic Order Property Risk Info"
        Public Const CanOrderPropertyRiskInfo As String = "Can Order Property Risk Info"

        ' Driver And Vehicle Discovery
        Public Const AllowAutomaticOrderOfDriverAndVehicleDiscovery As String = "Allow Automatic Order of Driver and Vehicle Discovery"
        Public Const CanOrderDriverAndVehicleDiscovery As String = "Can Order Driver and Vehicle Discovery"
        ''' <summary>
        ''' The reported and rejected manual imports mirror the RVP pair above, but here the service
        ''' name comes at the end of the text rather than in the middle.
        ''' </summary>
        Public Const CanManuallyImportReportedDriverAndVehicleDiscovery As String = "Can Manually Import Reported Driver and Vehicle Discovery"
        Public Const CanManuallyImportRejectedDriverAndVehicleDiscovery As String = "Can Manually Import Rejected Driver and Vehicle Discovery"
        ''' <summary>
        ''' The imported-record texts here name no service, so their values are not tied to this
        ''' block. Delete Imported Driver, the delete counterpart for drivers, sits in the APLUS
        ''' block.
        ''' </summary>
        Public Const CanEditImportedDriver As String = "Can Edit Imported Driver"
        Public Const CanEditImportedVehicle As String = "Can Edit Imported Vehicle"
        Public Const DeleteImportedVehicle As String = "Delete Imported Vehicle"

        ' Inspection Report
        Public Const CanManuallyOrderInspectionReport As String = "Can Manually Order Inspection Report"

        ' Claim Reports
        Public Const ViewClaimReports As String = "View Claim Reports"

        ''' <summary>
        ''' The e-sign and document-system texts close the class without a heading comment.
        ''' </summary>
        Public Const CanEditESignEmailAddress As String = "Can Edit E-Sign Email Address"
        Public Const CanEditESignPhoneNumber As String = "Can Edit E-Sign Phone Number"
        Public Const CanOpenImageRight As String = "Can Open ImageRight"
    End Class

    ''' <summary>
    ''' Print here is the single word Print. Other classes use it inside longer texts such as Print
    ''' Report and Print Appraisal, so it equals only itself under an exact comparison.
    ''' </summary>
    Public NotInheritable Class AdvancedLookup
        ' Agency Lookup
        Public Const AgencyLookup As String = "Agency Lookup"
        Public Const EditAgency As String = "Edit Agency"
        Public Const Print As String = "Print"
    End Class

    ''' <summary>
    ''' Each text is Delete plus an event name, and each notice variant appends Notice to the
    ''' matching text. For example, Delete Non-Renewal becomes Delete Non-Renewal Notice.
    ''' </summary>
    Public NotInheritable Class FutureEvents
        ' Delete Authorities
        Public Const DeleteNonRenewal As String = "Delete Non-Renewal"
        Public Const DeleteAutomaticNonRenewal As String = "Delete Automatic Non-Renewal"
        Public Const DeleteNonRenewalNotice As String = "Delete Non-Renewal Notice"
        Public Const DeleteAutomaticManualCancellation As String = "Delete Automatic Manual Cancellation"
        Public Const DeleteAutomaticManualCancellationNotice As String = "Delete Automatic Manual Cancellation Notice"
    End Class

    ''' <summary>
    ''' Agency Activity is the leading part of Agency Activity Adjustments, so a prefix match on the
    ''' first would also hit the second.
    ''' </summary>
    Public NotInheritable Class Accounting
        Public Const AgencyActivity As String = "Agency Activity"
        Public Const AgencyReceipts As String = "Agency Receipts"
        Public Const AgencyPayments As String = "Agency Payments"
        Public Const PolicyPayments As String = "Policy Payments"
        Public Const BatchWaive As String = "Batch Waive"
        Public Const AgencyActivityAdjustments As String = "Agency Activity Adjustments"
        Public Const SuspenseAccount As String = "Suspense Account"
        Public Const AgencyStatementPayments As String = "Agency Statement Payments"
        Public Const AgencyStatementAdjustments As String = "Agency Statement Adjustments"
        Public Const ProcessGeneralLedger As String = "Process General Ledger"
        Public Const AgencyEFTResweep As String = "Agency EFT Resweep"
    End Class

    ''' <summary>
    ''' Holds only the bare word Save. The value carries no screen name, so the class name alone
    ''' places it.
    ''' </summary>
    Public NotInheritable Class ClientScreen
        Public Const Save As String = "Save"
    End Class

    ''' <summary>
    ''' The rate, forms and underwriting books each have a Create New ... Version text and a Save
    ''' ... To Version text. Two further texts cover access to configuration tools.
    ''' </summary>
    Public NotInheritable Class ConfigurableComponents
        Public Const SaveFormsBookToVersion As String = "Save Forms Book To Version"
        Public Const CreateNewRateBookVersion As String = "Create New Rate Book Version"
        ''' <summary>
        ''' Declared without an As clause, unlike its neighbours; the value is the string literal
        ''' shown.
        ''' </summary>
        Public Const SaveRateBookToVersion = "Save Rate Book To Version"
        Public Const CreateNewFormsBookVersion As String = "Create New Forms Book Version"
        Public Const SaveUnderwritingBookToVersion As String = "Save Underwriting Book To Version"
        Public Const CreateNewUnderwritingBookVersion As String = "Create New Underwriting Book Version"
        Public Const AccessCompanyConfigurationTool As String = "Access Company Configuration Tool"
        Public Const AccessProductExtensions As String = "Access Product Extensions"
    End Class

    ''' <summary>
    ''' The add, edit and delete texts all end in Configurable Report. The last two texts cover a
    ''' reporting tool's home and admin pages separately.
    ''' </summary>
    Public NotInheritable Class ConfigurableReports
        Public Const ConfigurableReportSetup As String = "Configurable Report Setup"
        Public Const AddConfigurableReport As String = "Add Configurable Report"
        Public Const EditConfigurableReport As String = "Edit Configurable Report"
        Public Const DeleteConfigurableReport As String = "Delete Configurable Report"
        Public Const AccessExagoReportsHomePage As String = "Access Exago Reports Home Page"
        Public Const AccessExagoReportsAdminPage As String = "Access Exago Reports Admin Page"
    End Class

    ''' <summary>
    ''' Same four-text setup-add-edit-delete pattern as ConfigurableReports, with Authority in place
    ''' of Report.
    ''' </summary>
    Public NotInheritable Class ConfigurableAuthority
        Public Const ConfigurableAuthoritySetup As String = "Configurable Authority Setup"
        Public Const AddConfigurableAuthority As String = "Add Configurable Authority"
        Public Const EditConfigurableAuthority As String = "Edit Configurable Authority"
        Public Const DeleteConfigurableAuthority As String = "Delete Configurable Authority"
    End Class

    ''' <summary>
    ''' Claim detail authorities, the largest group. Most blocks are an Add, Edit and Delete triple
    ''' for one kind of record, such as Add Vehicle, Edit Vehicle and Delete Vehicle; a few hold
    ''' only an edit or a view text.
    ''' </summary>
    Public NotInheritable Class ClaimDetail
        ' Edit Claim Detail Authorities
        Public Const EditClaimControl As String = "Edit Claim Control"
        Public Const EditClaimant As String = "Edit Claimant"
        Public Const EditFeature As String = "Edit Feature"
        Public Const EditClaimTransaction As String = "Edit Claim Transaction"
        ''' <summary>
        ''' Unlike the other edit texts in this block, Edit For Record Only names no record type.
        ''' </summary>
        Public Const EditForRecordOnly As String = "Edit For Record Only"

        ' Add/Delete/Edit Claim Detail Authorities       
        Public Const AddClaimant As String = "Add Claimant"
        Public Const AddFeature As String = "Add Feature"
        ''' <summary>
        ''' Add Feature, on the line above, is a prefix of this text, so only an exact comparison
        ''' separates the shell-policy variant.
        ''' </summary>
        Public Const AddFeatureToShellPolicyClaim As String = "Add Feature to Shell Policy Claim"
        Public Const WaiveLossHistoryReporting As String = "Waive Loss History Reporting"

        ' Vehicle Detail Authorities
        Public Const AddVehicle As String = "Add Vehicle"
        Public Const EditVehicle As String = "Edit Vehicle"
        Public Const DeleteVehicle As String = "Delete Vehicle"

        ' Property Detail Authorities
        Public Const AddProperty As String = "Add Property"
        Public Const EditProperty As String = "Edit Property"
        Public Const DeleteProperty As String = "Delete Property"

        ' Aircraft Detail Authorities
        Public Const AddAircraft As String = "Add Aircraft"
        Public Const EditAircraft As String = "Edit Aircraft"
        Public Const DeleteAircraft As String = "Delete Aircraft"

        ' Airport Detail Authorities
        Public Const AddAirport As String = "Add Airport"
        Public Const EditAirport As String = "Edit Airport"
        Public Const DeleteAirport As String = "Delete Airport"

        ' Listed/Loss Location Authorities
        Public Const EditListedAirportAddress As String = "Edit Listed Airport Address"
        Public Const EditListedAircraftPolicyInfo As String = "Edit Listed Aircraft Policy Info"
        Public Const EditLossLocation As String = "Edit Loss Location"
        Public Const EditListedPropertyAddress As String = "Edit Listed Property Address"

        ' Additional Interests
        Public Const EditAdditionalInterests As String = "Edit Additional Interests"
        Public Const AddAdditionalInterests As String = "Add Additional Interests"
        Public Const DeleteAdditionalInterests As String = "Delete Additional Interests"

        ' Listed Vehicle
        Public Const EditListedVehiclePolicyInfo As String = "Edit Listed Vehicle Policy Info"

        ' Police Department
        Public Const AddPoliceDepartment As String = "Add Police Department"
        Public Const EditPoliceDepartment As String = "Edit Police Department"
        Public Const DeletePoliceDepartment As String = "Delete Police Department"

        ' Police Officer
        Public Const AddPoliceOfficer As String = "Add Police Officer"
        Public Const EditPoliceOfficer As String = "Edit Police Officer"
        Public Const DeletePoliceOfficer As String = "Delete Police Officer"

        ' Fire Department
        Public Const AddFireDepartment As String = "Add Fire Department"
        Public Const EditFireDepartment As String = "Edit Fire Department"
        Public Const DeleteFireDepartment As String = "Delete Fire Department"

        'Claimant Carrier
        Public Const AddClaimantCarrier As String = "Add Claimant Carrier"
        Public Const EditClaimantCarrier As String = "Edit Claimant Carrier"
        Public Const DeleteClaimantCarrier As String = "Delete Claimant Carrier"

        'Carrier Adjuster
        Public Const AddCarrierAdjuster As String = "Add Carrier Adjuster"
        Public Const EditCarrierAdjuster As String = "Edit Carrier Adjuster"
        Public Const DeleteCarrierAdjuster As String = "Delete Carrier Adjuster"

        'Change DOL 
        Public Const ChangeDateofLoss As String = "Change Date of Loss"

        'Litigation Firm
        Public Const AddFirm As String = "Add Firm"
        ''' <summary>
        ''' The firm and attorney triples use the short words Firm and Attorney, without Litigation
        ''' in the value, so Add Firm does not contain the word Litigation.
        ''' </summary>
        Public Const EditFirm As String = "Edit Firm"
        Public Const DeleteFirm As String = "Delete Firm"

        'Litigation Attorney
        Public Const AddAttorney As String = "Add Attorney"
        Public Const EditAttorney As String = "Edit Attorney"
        Public Const DeleteAttorney As String = "Delete Attorney"

        ' Claim Control Notify UW
        Public Const AddNotifyUw As String = "Add Notify Uw"
        ''' <summary>
        ''' The values write Uw in mixed case. A case-sensitive comparison with Notify UW in
        ''' capitals would not match them.
        ''' </summary>
        Public Const EditNotifyUw As String = "Edit Notify Uw"
        Public Const DeleteNotifyUw As String = "Delete Notify Uw"

        'Claimant/Injured Party
        Public Const ViewClaimant As String = "View Claimant"
        ''' <summary>
        ''' The slash in Feature/Coverage is part of the value, here and in the close, reopen and
        ''' zero texts further down.
        ''' </summary>
        Public Const ViewClaimFeatureCoverage As String = "View Claim Feature/Coverage"
        Public Const ViewClaimTransaction As String = "View Claim Transaction"
        Public Const ViewClaimantInjury As String = "View Claimant Injury"
        Public Const ViewLitigation As String = "View Litigation"

        ''' <summary>
        ''' The litigation add, edit and delete texts follow the view text above instead of forming
        ''' a headed block of their own.
        ''' </summary>
        Public Const DeleteLitigation As String = "Delete Litigation"
        Public Const AddLitigation As String = "Add Litigation"
        Public Const EditLitigation As String = "Edit Litigation"

        ''' <summary>
        ''' Delete Claimant stands apart from Add Claimant and Edit Claimant, which sit near the top
        ''' of the class.
        ''' </summary>
        Public Const DeleteClaimant As String = "Delete Claimant"

        ' Claim Control Tab
        Public Const RestrictUserAccess As String = "Restrict User Access"
        Public Const EditLossTypeWeights As String = "Edit Loss Type Weights"
        Public Const EditTrackingTypeWeights As String = "Edit Tracking Type Weights"
        ''' <summary>
        ''' Pairs with Restrict User Access two lines up, although the two texts share no common
        ''' prefix.
        ''' </summary>
        Public Const ViewRestricted As String = "View Restricted"
        Public Const BifurcateClaim As String = "Bifurcate Claim"
        Public Const EditClaimDestructionDates As String = "Edit Claim Destruction Dates"

        'Claimant Care Provider
        Public Const AddCareProvider As String = "Add Care Provider"
        Public Const EditCareProvider As String = "Edit Care Provider"
        Public Const DeleteCareProvider As String = "Delete Care Provider"

        ' Feature Statute of Limitations
        Public Const EditFeatureStatuteOfLimitations As String = "Edit Feature Statute of Limitations"

        'Scheduled Payment 
        Public Const AddScheduledPaymentCycle As String = "Add Scheduled Payment Cycle"
        ''' <summary>
        ''' Each of the seven texts in this block is a verb followed by Scheduled Payment Cycle.
        ''' Releasing or stopping a single scheduled payment uses ClaimTransaction texts, which lack
        ''' the word Cycle.
        ''' </summary>
        Public Const EditScheduledPaymentCycle As String = "Edit Scheduled Payment Cycle"
        Public Const DeleteScheduledPaymentCycle As String = "Delete Scheduled Payment Cycle"
        Public Const ViewScheduledPaymentCycle As String = "View Scheduled Payment Cycle"
        Public Const ReinstateScheduledPaymentCycle As String = "Reinstate Scheduled Payment Cycle"
        Public Const StopScheduledPaymentCycle As String = "Stop Scheduled Payment Cycle"
        Public Const SuspendScheduledPaymentCycle As String = "Suspend Scheduled Payment Cycle"

        ''' <summary>
        ''' The slash in Date/Time is part of the value.
        ''' </summary>
        Public Const EditClaimantContactDateTime As String = "Edit Claimant Contact Date/Time"
        'View Medical bill detail Tab 
        Public Const ViewMedicalBillDetail As String = "View Medical Bill Detail Tab"
        ''' <summary>
        ''' Both medical view texts end in the word Tab, which the member names leave out.
        ''' </summary>
        Public Const ViewMedicalTreament As String = "View Medical Treatment Tab"

        'Claim control Medical Facility 
        Public Const AddMedicalFacility As String = "Add Medical Facility"
        Public Const EditMedicalFacility As String = "Edit Medical Facility"
        Public Const DeleteMedicalFacility As String = "Delete Medical Facility"

        'Claim control Medical Provider
        Public Const AddMedicalProvider As String = "Add Medical Provider"
        Public Const EditMedicalProvider As String = "Edit Medical Provider"
        Public Const DeleteMedicalProvider As String = "Delete Medical Provider"

        'Claim control Medical Bill Detail
        Public Const AddMedicalBillDetail As String = "Add Medical Bill Detail"

        'Claim control Imported Medical Bill Records 
        Public Const EditImportedMedicalBillRecords As String = "Edit Imported Medical Bill Records"

        'Out Of Office 
        Public Const AccessOutOfOffice As String = "Access Out of Office"

        ' Medical Treatment Tab
        Public Const AddMedicalTreament As String = "Add Medical Treatment Records"
        ''' <summary>
        ''' The treatment texts end in Records, which the member names leave out, so a search of
        ''' stored values by member name does not find them.
        ''' </summary>
        Public Const EditMedicalTreament As String = "Edit Medical Treatment Records"
        Public Const DeleteMedicalTreament As String = "Delete Medical Treatment Records"

        'Mitchell MEDCOST 
        Public Const ManualSendMitchellMedical As String = "Manual Send Mitchell Medical"

        'Claim Control Tab
        Public Const CloseAndReopenClaim As String = "Close and Reopen Claim"
        ''' <summary>
        ''' Close and Reopen Claim is the leading part of Close and Reopen Claimant, so only an
        ''' exact comparison keeps them apart. The zero texts below avoid this because a space and
        ''' Financials follow Claim.
        ''' </summary>
        Public Const CloseAndReopenClaimant As String = "Close and Reopen Claimant"
        Public Const CloseAndReopenFeature As String = "Close and Reopen Feature/Coverage"
        ''' <summary>
        ''' Zero Claim Financials is not a prefix of Zero Claimant Financials, because the character
        ''' after Claim differs between them.
        ''' </summary>
        Public Const ZeroClaimFinancials As String = "Zero Claim Financials"
        Public Const ZeroClaimantFinancials As String = "Zero Claimant Financials"
        Public Const ZeroFeatureFinancials As String = "Zero Feature/Coverage Financials"

        'Contractor
        Public Const AddContractor As String = "Add Contractor"
        Public Const EditContractor As String = "Edit Contractor"
        Public Const DeleteContractor As String = "Delete Contractor"

        ''' <summary>
        ''' Deny, admin clear and adjuster clear at claim level. ClaimCoverage repeats the same
        ''' three with Coverage in place of Claim, and Edit Claim Deny Status matches Edit Feature
        ''' Deny Status there.
        ''' </summary>
        Public Const DenyClaim As String = "Deny Claim"
        Public Const AdminClearClaim As String = "Admin Clear Claim"
        Public Const AdjusterClearClaim As String = "Adjuster Clear Claim"
        Public Const EditClaimDenyStatus As String = "Edit Claim Deny Status"

        Public Const EditLitigationBudget As String = "Edit Litigation Budget"
        'Claim Financials
        Public Const RefreshFinancials As String = "Refresh Financials"

        Public Const ModifyMedicalServicesAmounts As String = "Modify Medical Services Amounts"

        ''' <summary>
        ''' Same text as ClaimSubmission.VerifyPolicy, so the value does not show which of the two
        ''' classes it came from.
        ''' </summary>
        Public Const VerifyPolicy As String = "Verify Policy"

        Public Const AddRepresentative As String = "Add Representative"

    ''' <summary>
    ''' Packs two actions, View/Edit, and a parenthetical screen reference into one value. The
    ''' slashes and parentheses are part of the text.
    ''' </summary>
    Public Const ViewTotalLossDamageEvaluation As String = "View/Edit Total Loss Scoring (Damage Evaluation tab) on Claim Vehicle"
    End Class

    ''' <summary>
    ''' Covers appraisal, appraiser and repair-shop texts. The repair-shop values write RepairShop
    ''' as one word, so a search for Repair Shop with a space does not match them.
    ''' </summary>
    Public NotInheritable Class ClaimAppraisal
        ' Add/Edit/Print Appraisal 
        Public Const AddAppraisal As String = "Add Appraisal"
        Public Const EditAppraisal As String = "Edit Appraisal"
        Public Const PrintAppraisal As String = "Print Appraisal"

        ' Claim Appraiser
        Public Const AddClaimAppraiser As String = "Add Claim Appraiser"
        Public Const EditClaimAppraiser As String = "Edit Claim Appraiser"
        Public Const DeleteClaimAppraiser As String = "Delete Claim Appraiser"

        ' Claim Repair Shop
        Public Const AddClaimRepairShop As String = "Add Claim RepairShop"
        Public Const EditClaimRepairShop As String = "Edit Claim RepairShop"
        Public Const DeleteClaimRepairShop As String = "Delete Claim RepairShop"

        ''' <summary>
        ''' Each vendor appraisal text names its outside service. The first two combine
        ''' Add/View/Request into one value, while the last covers requesting only.
        ''' </summary>
        Public Const AddViewRequestCCCAppraisals As String = "Add/View/Request CCC Appraisals"
        Public Const AddViewRequestACDAutoLinkAppraisals As String = "Add/View/Request ACD AutoLink Appraisals"
        Public Const RequestMitchellAppraisal As String = "Request Mitchell Appraisal"
    End Class

    ''' <summary>
    ''' Payee and vendor authorities. Most blocks are add, edit and delete texts for one kind of
    ''' payee record.
    ''' </summary>
    Public NotInheritable Class ClaimPayee
        ' Edit Payee Claimant
        Public Const EditPayeePhrase As String = "Edit Payee Phrase"
        Public Const DeletePayeePhrase As String = "Delete Payee Phrase"

        ' Vendor Information
        Public Const EditVendorInformation As String = "Edit Vendor Information"
        'Vendor Business Type
        Public Const EditBusinessType As String = "Edit Business Type"
        'Reporting Flag 
        Public Const EditReportableFlag As String = "Edit Reportable Flag"

        'Payee Authorities
        Public Const AddPayee As String = "Add Payee"
        Public Const EditPayee As String = "Edit Payee"
        Public Const DeletePayee As String = "Delete Payee"
        Public Const AddPayeeLegalName As String = "Add Payee Legal Name"

        'Payee Change Reason
        Public Const AddPayeeChangeReason As String = "Add Payee Change Reason"
        Public Const EditPayeeChangeReason As String = "Edit Payee Change Reason"
        Public Const DeletePayeeChangeReason As String = "Delete Payee Change Reason"

        'Bulk Payee/Vendor
        Public Const AddBulkPayeeVendor As String = "Add Bulk Payee/Vendor"
        Public Const EditBulkPayeeVendor As String = "Edit Bulk Payee/Vendor"
        Public Const DeleteBulkPayeeVendor As String = "Delete Bulk Payee/Vendor"

        Public Const EnableQuery As String = "Enable Query"

        'Payee Sub Type
        Public Const EditPayeeSubType As String = "Edit Payee Sub Type"

        ''' <summary>
        ''' Same text as ClaimTransaction.AddPayeePhrase. It sits apart from Edit Payee Phrase and
        ''' Delete Payee Phrase at the top of this class.
        ''' </summary>
        Public Const AddPayeePhrase As String = "Add Payee Phrase"
        ' Payee EFT Information 
        Public Const EditPayeeEFTInformation As String = "Edit Payee EFT Information"

        ''' <summary>
        ''' The lock-status text is a separate value from the similarly prefixed payment
        ''' approve/reject text in ClaimTransaction.
        ''' </summary>
        Public Const ChangeOFACLockStatus As String = "Change OFAC Lock Status"

        '  Multiple Party Payee Role
        Public Const EditPayeeMultiplePartyPayeeRole As String = "Edit Payee Multiple Party Payee Role"
        Public Const DeletePayeeMultiplePartyPayeeRole As String = "Delete Payee Multiple Party Payee Role"
        Public Const AddPayeeMultiplePartyPayeeRole As String = "Add Payee Multiple Party Payee Role"
    End Class

    Public NotInheritable Class ClaimCatastrophe
        'Catastrophe 
        Public Const AddCatastrophe As String = "Add Catastrophe"
        Public Const EditCatastrophe As String = "Edit Catastrophe"
        Public Const DeleteCatastrophe As String = "Delete Catastrophe"
        Public Const CatastropheManagement As String = "Catastrophe Management"
    End Class

    ''' <summary>
    ''' Reserve and payment texts here come in groups of five: a base text plus four aggregate
    ''' variants ending in ClmLoc Agg, Claimant Agg, ClmCtrl Agg and Policy Agg.
    ''' AccessDigitalPaymentOptions holds the text Digital Payment Verification Access.
    ''' </summary>
    Public NotInheritable Class ClaimTransaction
        ' Edit authorities

        Public Const AccessDigitalPaymentOptions As String = "Digital Payment Verification Access"

        ' On screen authorities (Including Releasing and Stopping Scheduled Payments)
        Public Const ReleaseScheduledPayment As String = "Release Scheduled Payment"
        Public Const StopScheduledPayment As String = "Stop Scheduled Payment"
        ''' <summary>
        ''' Loss/Indemnity Payment is the base text, and each of the next four lines appends a space
        ''' and one aggregate suffix. For example, adding Policy Agg gives the Policy Agg line, so
        ''' the base text is a prefix of all four.
        ''' </summary>
        Public Const LossIndemnityPayment As String = "Loss/Indemnity Payment"
        ''' <summary>
        ''' The four aggregate variants of this reserve base text come later, after the ULAE/AO
        ''' blocks, not directly below it.
        ''' </summary>
        Public Const LossIndemnityReserve As String = "Loss/Indemnity Reserve"
        Public Const LossIndemnityPaymentClmLocAgg As String = "Loss/Indemnity Payment ClmLoc Agg"
        Public Const LossIndemnityPaymentClaimantAgg As String = "Loss/Indemnity Payment Claimant Agg"
        Public Const LossIndemnityPaymentClmCtrlAgg As String = "Loss/Indemnity Payment ClmCtrl Agg"
        Public Const LossIndemnityPaymentPolicyAgg As String = "Loss/Indemnity Payment Policy Agg"

        Public Const ClaimPaymentApproveReject As String = "Claim Payment Approve/Reject"

        Public Const VoidClearedClaimCheck As String = "Void Cleared Claim Check"
        Public Const ReinstateVoidedPayment As String = "Reinstate Voided Payment"

        ''' <summary>
        ''' The three over-limit texts differ only in Per Person, Per Occur and Per Policy.
        ''' </summary>
        Public Const IndemnityPaymentOverPerPersonLimit As String = "Indemnity Payment Over Per Person Limit"

        Public Const IndemnityPaymentOverPerOccurLimit As String = "Indemnity Payment Over Per Occur Limit"

        Public Const IndemnityPaymentOverPerPolicyLimit As String = "Indemnity Payment Over Per Policy Limit"

        Public Const ViewReserve As String = "View Reserve"
        Public Const StopPayment As String = "Stop Payment"

        ''' <summary>
        ''' Stopping a payment has request, approve/reject and reverse texts. Approve/reject of a
        ''' reverse comes later, as ApproveRejectReverseStopPayment.
        ''' </summary>
        Public Const ApproveRejectStopPayment As String = "Approve/Reject Stop Payment"

        Public Const ReverseStopPayment As String = "Reverse Stop Payment"

        ''' <summary>
        ''' The ALAE/DCC and ULAE/AO reserve and payment blocks each repeat the
        ''' base-plus-four-suffix pattern, giving 20 texts across these four blocks.
        ''' </summary>
        Public Const ALAEDCCExpenseReserve As String = "ALAE/DCC Expense Reserve"
        Public Const ALAEDCCExpenseReserveClmLocAgg As String = "ALAE/DCC Expense Reserve ClmLoc Agg"
        Public Const ALAEDCCExpenseReserveClaimantAgg As String = "ALAE/DCC Expense Reserve Claimant Agg"
        Public Const ALAEDCCExpenseReserveClmCtrlAgg As String = "ALAE/DCC Expense Reserve ClmCtrl Agg"
        Public Const ALAEDCCExpenseReservePolicyAgg As String = "ALAE/DCC Expense Reserve Policy Agg"

        Public Const ALAEDCCExpensePayment As String = "ALAE/DCC Expense Payment"
        Public Const ALAEDCCExpensePaymentClmLocAgg As String = "ALAE/DCC Expense Payment ClmLoc Agg"
        Public Const ALAEDCCExpensePaymentClaimantAgg As String = "ALAE/DCC Expense Payment Claimant Agg"
        Public Const ALAEDCCExpensePaymentClmCtrlAgg As String = "ALAE/DCC Expense Payment ClmCtrl Agg"
        Public Const ALAEDCCExpensePaymentPolicyAgg As String = "ALAE/DCC Expense Payment Policy Agg"

        Public Const ULAEAOExpenseReserve As String = "ULAE/AO Expense Reserve"
        Public Const ULAEAOExpenseReserveClmLocAgg As String = "ULAE/AO Expense Reserve ClmLoc Agg"
        Public Const ULAEAOExpenseReserveClaimantAgg As String = "ULAE/AO Expense Reserve Claimant Agg"
        Public Const ULAEAOExpenseReserveClmCtrlAgg As String = "ULAE/AO Expense Reserve ClmCtrl Agg"
        Public Const ULAEAOExpenseReservePolicyAgg As String = "ULAE/AO Expense Reserve Policy Agg"

        Public Const ULAEAOExpensePayment As String = "ULAE/AO Expense Payment"
        Public Const ULAEAOExpensePaymentClmLocAgg As String = "ULAE/AO Expense Payment ClmLoc Agg"
        Public Const ULAEAOExpensePaymentClaimantAgg As String = "ULAE/AO Expense Payment Claimant Agg"
        Public Const ULAEAOExpensePaymentClmCtrlAgg As String = "ULAE/AO Expense Payment ClmCtrl Agg"
        Public Const ULAEAOExpensePaymentPolicyAgg As String = "ULAE/AO Expense Payment Policy Agg"

        Public Const LossIndemnityReserveClmLocAgg As String = "Loss/Indemnity Reserve ClmLoc Agg"
        Public Const LossIndemnityReserveClaimantAgg As String = "Loss/Indemnity Reserve Claimant Agg"
        Public Const LossIndemnityReserveClmCtrlAgg As String = "Loss/Indemnity Reserve ClmCtrl Agg"
        Public Const LossIndemnityReservePolicyAgg As String = "Loss/Indemnity Reserve Policy Agg"

        ''' <summary>
        ''' Covers void, reinstate and stop pay for bulk payments. The reverse and reissue bulk
        ''' texts appear further down.
        ''' </summary>
        Public Const VoidBulkPayment As String = "Void Bulk Payment"
        Public Const ReinstateBulkPayment As String = "Reinstate Bulk Payment"
        Public Const StopPayBulkPayment As String = "Stop Pay Bulk Payment"

        'Pay To/Mail To
        Public Const DeletePayToMailTo As String = "Delete Pay To/Mail To"
        ''' <summary>
        ''' Same text as ClaimPayee.AddPayeePhrase, so the value alone does not show which class it
        ''' came from.
        ''' </summary>
        Public Const AddPayeePhrase As String = "Add Payee Phrase"
        ''' <summary>
        ''' PTTOO appears as it stands in three values: edit text, add item and remove item.
        ''' </summary>
        Public Const EditPTTOOText As String = "Edit PTTOO Text"
        Public Const AddPTTOOItem As String = "Add PTTOO Item"
        Public Const RemovePTTOOItem As String = "Remove PTTOO Item"
        Public Const AddPayToMailTo As String = "Add Pay To/Mail To"

        Public Const VoidTransaction As String = "Void Transaction"
        Public Const EditTransactionRemarksAfterIssuance As String = "Edit Transaction Remarks After Issuance"

        Public Const AddSplitTransaction As String = "Add Split Transaction"

        Public Const IssueClaimTransactiononCancelledPolicy As String = "Issue Claim Transaction on Cancelled Policy"

        Public Const ReissuePayment As String = "Reissue Payment"
        Public Const ReissueBulkPayment As String = "Reissue Bulk Payment"

        Public Const ReverseReissueStatus As String = "Reverse Reissue Status"
        Public Const VoidNonPrintedCheck As String = "Void Non Printed Check"
        Public Const ApproveRejectReverseStopPayment As String = "Approve/Reject Reverse Stop Payment"
        Public Const ReverseStopPayBulkPayment As String = "Reverse Stop Pay Bulk Payment"
        Public Const IssueTransactionExcludedfromLimitValidation As String = "Issue Transaction Excluded from Limit Validation"

        ''' <summary>
        ''' Checks, digital payments and drafts each have their own issue text.
        ''' </summary>
        Public Const IssueClaimChecks As String = "Issue Claim Checks"
        Public Const IssueClaimDigitalPayment As String = "Issue Claim Digital Payment"
        Public Const IssueClaimDrafts As String = "Issue Claim Drafts"

        Public Const ChangeTransactionTypeOnEdit As String = "Change Transaction Type On Edit"

        ''' <summary>
        ''' The text ends in the plural Transactions, while the member name is singular.
        ''' </summary>
        Public Const ApproveSameUserTransaction As String = "Approve Same User Transactions"

        Public Const LossIndemnityOpenInitialReserves As String = "Loss/Indemnity Open Initial Reserves"

        Public Const CanRequestDeductibleReimbursement As String = "Can Request Deductible Reimbursement"
        Public Const EditWorkersCompTransactionForIndemnityReporting As String = "Edit Workers Comp Transaction for Indemnity Reporting"

        ''' <summary>
        ''' Writes payment approve/reject in lower case, unlike the text of
        ''' ClaimPaymentApproveReject. Under a case-sensitive comparison, the letters must match
        ''' exactly as written here.
        ''' </summary>
        Public Const OFACClaimPaymentApproveReject As String = "OFAC Claim payment approve/reject"

        Public Const AddTransaction As String = "Add Transaction"
    End Class

    ''' <summary>
    ''' Two loss-history reporting texts, plus the coverage-level counterparts of the claim deny and
    ''' clear texts in ClaimDetail.
    ''' </summary>
    Public NotInheritable Class ClaimCoverage
        ' Loss History Reporting
        Public Const InterpretPolicyRecords As String = "Interpret Policy Records"
        Public Const SubmitonRecentImage As String = "Submit on Recent Image"

        ' Claim Control Tab
        Public Const DenyCoverage As String = "Deny Coverage"
        Public Const AdminClearCoverage As String = "Admin Clear Coverage"
        Public Const AdjusterClearCoverage As String = "Adjuster Clear Coverage"
        Public Const EditFeatureDenyStatus As String = "Edit Feature Deny Status"
    End Class

    ''' <summary>
    ''' Covers creating occurrences and submitting on locked or shell policies. Each condition has
    ''' its own value.
    ''' </summary>
    Public NotInheritable Class ClaimSubmission
        '  Claim Occurrence
        Public Const CreateClaimOccurrence As String = "Create Claim Occurrence"

        Public Const SubmitOnLockedPolicy As String = "Submit on Locked Policy"

        Public Const SubmitOnShellPolicy As String = "Submit on Shell Policy"

        ''' <summary>
        ''' No As clause. The value is Delete Pended Loss Notice, which the member name shortens.
        ''' </summary>
        Public Const DeletePending = "Delete Pended Loss Notice"

        ''' <summary>
        ''' Same text as ClaimDetail.VerifyPolicy.
        ''' </summary>
        Public Const VerifyPolicy As String = "Verify Policy"
    End Class

    Public NotInheritable Class ClaimWitness
        ' Witness Information

        ' Add/Edit Witness
        Public Const AddClaimWitness As String = "Add Claim Witness"
        Public Const EditClaimWitness As String = "Edit Claim Witness"
        Public Const DeleteClaimWitness As String = "Delete Claim Witness"
    End Class

    ''' <summary>
    ''' Each close text is Close followed by a reserve or recovery name. The reserve names match the
    ''' ClaimTransaction texts, as in Close Loss/Indemnity Reserve.
    ''' </summary>
    Public NotInheritable Class ClaimFinancials
        'Close Reserves 
        Public Const CloseLossIndemnityReserve As String = "Close Loss/Indemnity Reserve"
        Public Const CloseALAEDCCExpenseReserve As String = "Close ALAE/DCC Expense Reserve"
        Public Const CloseULAEAOExpenseReserve As String = "Close ULAE/AO Expense Reserve"

        'Close Anticipated Recoveries 
        Public Const CloseAnticipatedSubro As String = "Close Anticipated Subro"
        Public Const CloseAnticipatedSalvage As String = "Close Anticipated Salvage"
        ''' <summary>
        ''' Each reinsurance text joins two recovery kinds with a slash inside a single value.
        ''' </summary>
        Public Const CloseAnticipatedReinsuranceLossRecoveryOtherRecovery As String = "Close Anticipated Reinsurance Loss Recovery/Other Recovery"
        Public Const CloseAnticipatedReinsuranceExpenseRecoveryExpenseRecovery As String = "Close Anticipated Reinsurance Expense Recovery/Expense Recovery"
        Public Const AdjustFinancials As String = "Adjust Financials"
    End Class

    ''' <summary>
    ''' Plan add, edit and delete, plus add and delete for claim providers; there is no edit text
    ''' for claim providers.
    ''' </summary>
    Public NotInheritable Class AgencyAdministration
        Public Const AddPlan As String = "Add Plan"
        Public Const EditPlan As String = "Edit Plan"
        Public Const DeletePlan As String = "Delete Plan"
        Public Const AddClaimProviders As String = "Add Claim Providers"
        Public Const DeleteClaimProviders As String = "Delete Claim Providers"
    End Class

    ''' <summary>
    ''' Add, Edit and Delete here are bare words with no As clause, and they equal Inspection.Add,
    ''' Edit and Delete. Only the class tells them apart; the closed-park issuance text is the only
    ''' one here that names its area.
    ''' </summary>
    Public NotInheritable Class MobileHomePark
        Public Const Add = "Add"
        Public Const Edit = "Edit"
        Public Const Delete = "Delete"
        Public Const PolicyIssuanceonClosedPark As String = "Policy Issuance on Closed Park"
    End Class

    ''' <summary>
    ''' Repeats one four-text pattern, Add, Delete, View Existing and View New, at claim, claimant,
    ''' feature and transaction level.
    ''' </summary>
    Public NotInheritable Class ClaimForms
        ' Add/Delete/View Claim Authorities
        Public Const AddClaimForm As String = "Add Claim Form"
        Public Const DeleteClaimForm As String = "Delete Claim Form"
        Public Const ViewExistingClaimForm As String = "View Existing Claim Form"
        Public Const ViewNewClaimForm As String = "View New Claim Form"

        ' Add/Delete/View Claimant Authorities
        Public Const AddClaimantForm As String = "Add Claimant Form"
        Public Const DeleteClaimantForm As String = "Delete Claimant Form"
        Public Const ViewExistingClaimantForm As String = "View Existing Claimant Form"
        Public Const ViewNewClaimantForm As String = "View New Claimant Form"

        ' Add/Delete/View Claim Feature Authorities
        Public Const AddClaimFeatureForm As String = "Add Claim Feature Form"
        Public Const DeleteClaimFeatureForm As String = "Delete Claim Feature Form"
        Public Const ViewExistingClaimFeatureForm As String = "View Existing Claim Feature Form"
        Public Const ViewNewClaimFeatureForm As String = "View New Claim Feature Form"

        ''' <summary>
        ''' Reprinting has a single text at claim level, with no claimant, feature or transaction
        ''' counterpart.
        ''' </summary>
        Public Const ReprintClaimForm As String = "Reprint Claim Form"

        ' Add/Delete/View Claim Transaction Authorities
        Public Const AddClaimTransactionForm As String = "Add Claim Transaction Form"
        Public Const DeleteClaimTransactionForm As String = "Delete Claim Transaction Form"
        Public Const ViewExistingClaimTransactionForm As String = "View Existing Claim Transaction Form"
        Public Const ViewNewClaimTransactionForm As String = "View New Claim Transaction Form"
    End Class

    Public NotInheritable Class PolicyModification
        Public Const EditPolicyModification As String = "Edit Policy Modification"
    End Class

    Public NotInheritable Class DepositPremiumFactor
        Public Const EditDepositPremiumFactor As String = "Edit Deposit Premium Factor"
    End Class

    ''' <summary>
    ''' The six texts differ only in their final digit, 1 through 6. None is a prefix of another,
    ''' because each ends right after its digit.
    ''' </summary>
    Public NotInheritable Class RuleEngine
        Public Const ApprovalLevel1 As String = "Approval Level 1"
        Public Const ApprovalLevel2 As String = "Approval Level 2"
        Public Const ApprovalLevel3 As String = "Approval Level 3"
        Public Const ApprovalLevel4 As String = "Approval Level 4"
        Public Const ApprovalLevel5 As String = "Approval Level 5"
        Public Const ApprovalLevel6 As String = "Approval Level 6"
    End Class

    Public NotInheritable Class SalesCenter
        Public Const ImportContacts As String = "Import Contacts"
        Public Const PurgeContacts As String = "Purge Contacts"
    End Class

    'Increased Limit 
    Public NotInheritable Class IncreasedLimit
        ''' <summary>
        ''' A single edit text for increased limits.
        ''' </summary>
        Public Const EditIncreasedLimit As String = "Edit Increased Limit"
    End Class

    ''' <summary>
    ''' The same bare Add, Edit and Delete texts as MobileHomePark, also without As clauses.
    ''' </summary>
    Public NotInheritable Class Inspection
        ' Inspection 
        Public Const Add = "Add"
        Public Const Edit = "Edit"
        Public Const Delete = "Delete"
    End Class

    Public NotInheritable Class StaticDataManager
        ' Configure Version Data
        Public Const ConfigVersionData As String = "Configure Version Data"
    End Class

    ''' <summary>
    ''' Holds only the integration-token creation text.
    ''' </summary>
    Public NotInheritable Class Integration

        '  Integration Token
        Public Const CreateIntegrationToken As String = "Create Integration Token"
    End Class

    ''' <summary>
    ''' Reports is not a prefix of Financial Reports, but a contains match on Reports would also hit
    ''' it.
    ''' </summary>
    Public NotInheritable Class AgencyPortalConfigurableAuthorities
        Public Const ManageAgencyUsers As String = "Manage Agency Users"
        Public Const Reports As String = "Reports"
        Public Const FinancialReports As String = "Financial Reports"
    End Class
End Namespace
