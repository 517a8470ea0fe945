' Defines four enumerations of setting types, setting options, source types and transaction types,
' each member pinned to an explicit integer and marked for both binary serialization and WCF data
' contracts. Each member's EnumMember value is the text DataContractSerializer writes and reads in
' place of the member name. Renaming a member therefore leaves the wire format alone, but changing
' an EnumMember value or an integer breaks data already stored or exchanged. Later setting options
' also carry a Description attribute, a separate label that only code reading attributes by
' reflection sees.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Interface


#Region " enum InterfaceSettingType "

	''' <summary>
	''' Represents the Setting Type table.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="InterfaceSettingType")>
	Public Enum InterfaceSettingType
		''' <summary>
		''' The EnumMember text here is the integer itself, so General travels as "1" in a data
		''' contract, while Serializable formatters store the integer 1.
		''' </summary>
		<EnumMember(Value:="1")>
		General = 1
		<EnumMember(Value:="2")>
		Agency = 2
		''' <summary>
		''' Because every member sets an explicit number and none uses 0, the default value of this
		''' enum, 0, matches no member.
		''' </summary>
		<EnumMember(Value:="3")>
		Dynamic = 3
	End Enum

#End Region


#Region " enum InterfaceSettingOption "

	''' <summary>
	''' Represents the Setting Option table.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="InterfaceSettingOption")>
	Public Enum InterfaceSettingOption

		' ReportingFrequency
		<EnumMember(Value:="Daily")>
		RF_Daily = 91
		''' <summary>
		''' Reporting frequencies use a readable phrase as the wire text rather than a number:
		''' RF_Daily is written as "Daily", and reading "Daily" back yields 91. The numbers 91 to
		''' 102 follow the alphabetical order of the phrases, not calendar frequency, so comparing
		''' values says nothing about how often a report runs.
		''' </summary>
		<EnumMember(Value:="Monthly")>
		RF_Monthly = 92
		<EnumMember(Value:="Monthly on 15th and Last")>
		RF_Monthly15AndLast = 93
		<EnumMember(Value:="Monthly on 1st and 15th")>
		RF_Monthly1stAnd15 = 94
		<EnumMember(Value:="Quarterly")>
		RF_Quarterly = 95
		<EnumMember(Value:="Weekly on Friday")>
		RF_WeeklyFriday = 96
		<EnumMember(Value:="Weekly on Monday")>
		RF_WeeklyMonday = 97
		<EnumMember(Value:="Weekly on Saturday")>
		RF_WeeklySaturday = 98
		<EnumMember(Value:="Weekly on Sunday")>
		RF_WeeklySunday = 99
		<EnumMember(Value:="Weekly on Thursday")>
		RF_WeeklyThursday = 100
		<EnumMember(Value:="Weekly on Tuesday")>
		RF_WeeklyTuesday = 101
		<EnumMember(Value:="Weekly on Wednesday")>
		RF_WeeklyWednesday = 102

		' Mid-Term DMV Data Indicator
		<EnumMember(Value:="NA")>
		DMVDataIndicator_NA = 82
		''' <summary>
		''' The DMV indicator values 82 to 84 sit below the reporting frequencies although they are
		''' declared after them; only the explicit numbers matter, not the declaration order.
		''' </summary>
		<EnumMember(Value:="Production")>
		DMVDataIndicator_Production = 83
		<EnumMember(Value:="Test")>
		DMVDataIndicator_Test = 84

		' Mid-Term DMV Data Mode
		<EnumMember(Value:="Initial Load")>
		DMVDataMode_Initial = 85
		''' <summary>
		''' The texts "Data Mode NA", "N/A", "SR2226 Format N/A" and "Report Type NA" all differ
		''' from DMVDataIndicator_NA's "NA". This matters because reading a data contract maps each
		''' text back to a single member of this enum.
		''' </summary>
		<EnumMember(Value:="Data Mode NA")>
		DMVDataMode_NA = 86
		<EnumMember(Value:="Normal")>
		DMVDataMode_Normal = 87

		' FilingOption
		<EnumMember(Value:="N/A")>
		FilingOption_NA = 103
		<EnumMember(Value:="Open Ended")>
		FilingOption_OpenEnded = 104
		''' <summary>
		''' Filing options keep phrase texts, so FilingOption_Term serializes as "Term" and not as
		''' "105".
		''' </summary>
		<EnumMember(Value:="Term")>
		FilingOption_Term = 105

		' SR2226FormatType
		<EnumMember(Value:="AAMVA")>
		SR2226Format_AAMVA = 106
		<EnumMember(Value:="SR2226 Format N/A")>
		SR2226Format_NA = 107
		<EnumMember(Value:="State Specific")>
		SR2226Format_StateSpecific = 108
		''' <summary>
		''' Within this group only the integers 106 to 109 and the texts identify the format. Unlike
		''' the later groups, these members carry no Description.
		''' </summary>
		<EnumMember(Value:="X12")>
		SR2226Format_X12 = 109

		' ReportType for SR22 and Vehicle Booklet
		<EnumMember(Value:="Report Type NA")>
		ReportType_NA = 110
		<EnumMember(Value:="Report Type SR22")>
		ReportType_SR22 = 111
		<EnumMember(Value:="Report Type Vehicle")>
		ReportType_Vehicle = 112

		' QwikSign payment option type
		<EnumMember(Value:="113")>
		<Description("Consumer")>
		QwikSign_PaymentProvider_Consumer = 113
		''' <summary>
		''' From this group onward the wire text is the integer as a string, so
		''' QwikSign_PaymentProvider_Consumer serializes as "113", and the readable label lives only
		''' in Description. Code that expects phrase texts as in the earlier groups gets numbers
		''' here.
		''' </summary>
		<EnumMember(Value:="114")>
		<Description("APIUser")>
		QwikSign_PaymentProvider_APIUser = 114
		<EnumMember(Value:="115")>
		<Description("Producer")>
		QwikSign_PaymentProvider_Producer = 115

		' ReportType for report FINAL_SR221 to IVANS ALIR
		<EnumMember(Value:="143")>
		<Description("IVANS ALIR")>
		ReportType_IvansAlir = 143

		' ITC SR22 Reports XML Fields Enums
		<EnumMember(Value:="144")>
		<Description("2-Drivers only")>
		ITC_RequestType_2_Drivers_Only = 144
		''' <summary>
		''' The Description starts with its own numeric prefix, "2-Drivers only", which is unrelated
		''' to the member value 144. Code reading the attribute gets that whole string, not the enum
		''' number.
		''' </summary>
		<EnumMember(Value:="145")>
		<Description("3-Drivers and vehicles")>
		ITC_RequestType_3_Drivers_And_Vehicles = 145
		<EnumMember(Value:="146")>
		<Description("4-Vehicles only")>
		ITC_RequestType_4_Vehicles_Only = 146
		<EnumMember(Value:="147")>
		<Description("5-Drivers and vehicles by address")>
		ITC_RequestType_5_Drivers_And_Vehicles_By_Address = 147

		' Claim CCC Level Of Attachment Options Enum
		<EnumMember(Value:="148")>
		<Description("Claim")>
		CCC_AttachmentLevel_Claim = 148
		<EnumMember(Value:="149")>
		<Description("Claimant")>
		CCC_AttachmentLevel_Claimant = 149
		<EnumMember(Value:="150")>
		<Description("Feature")>
		CCC_AttachmentLevel_Feature = 150
		<EnumMember(Value:="151")>
		<Description("Vehicle")>
		CCC_AttachmentLevel_Vehicle = 151

		' Copart DefaultAuctionBidType Options Enum
		<EnumMember(Value:="152")>
		<Description("BidApproval")>
		Copart_DefaultAuctionBidType_BidApproval = 152
		''' <summary>
		''' Description texts repeat across groups: "BidApproval" and "MinimumBid" appear both here
		''' and in the IAA options. A lookup by Description alone is therefore ambiguous, while the
		''' EnumMember value stays unique.
		''' </summary>
		<EnumMember(Value:="153")>
		<Description("MinimumBid")>
		Copart_DefaultAuctionBidType_MinimumBid = 153

		'DigitalPayment Payment Option Type
		<EnumMember(Value:="154")>
		<Description("DEV")>
		Claim_DigitalPayment_Payment_Environment_Dev = 154
		''' <summary>
		''' The Description gives a short uppercase label ("DEV", "QA", "PROD") that differs in case
		''' and spelling from the member-name suffix, so code needing that label must read the
		''' attribute.
		''' </summary>
		<EnumMember(Value:="155")>
		<Description("QA")>
		Claim_DigitalPayment_Payment_Environment_QA = 155
		<EnumMember(Value:="156")>
		<Description("PROD")>
		Claim_DigitalPayment_Payment_Environment_Prod = 156

		' GeoIDType
		<EnumMember(Value:="157")>
		<Description("cbg")>
		ISO_RAPA_ENV_GeoLevel_Census_Block_Group = 157
		''' <summary>
		''' These Descriptions are short lowercase codes rather than readable names.
		''' </summary>
		<EnumMember(Value:="158")>
		<Description("terr")>
		ISO_RAPA_ENV_GeoLevel_Territory = 158
		<EnumMember(Value:="159")>
		<Description("zip")>
		ISO_RAPA_ENV_GeoLevel_Zip_Code = 159

		' SambaSafetyMVR VDetectHint Options
		<EnumMember(Value:="160")>
		<Description("Activity")>
		SambaSafetyMVR_VDetectHint_Activity = 160
		<EnumMember(Value:="161")>
		<Description("Clean")>
		SambaSafetyMVR_VDetectHint_Clean = 161
		<EnumMember(Value:="162")>
		<Description("Full")>
		SambaSafetyMVR_VDetectHint_Full = 162
		<EnumMember(Value:="163")>
		<Description("VDetail")>
		SambaSafetyMVR_VDetectHint_VDetail = 163
		' SambaSafetyMVR productType Options
		<EnumMember(Value:="164")>
		<Description("DL")>
		SambaSafetyMVR_ProductType_Standard = 164
		''' <summary>
		''' The Description does not follow from the member name: ProductType_Standard carries "DL"
		''' and ProductType_VDetect carries "LX".
		''' </summary>
		<EnumMember(Value:="165")>
		<Description("LX")>
		SambaSafetyMVR_ProductType_VDetect = 165

		'IAA DefaultAuctionBidType Options Enum
		<EnumMember(Value:="166")>
		<Description("MinimumBid")>
		IAA_DefaultAuctionBidType_MinimumBid = 166
		''' <summary>
		''' The order is reversed from the Copart pair: there BidApproval is 152 and MinimumBid 153,
		''' here MinimumBid is 166 and BidApproval 167. Code must not assume a fixed offset between
		''' the two vendors' options.
		''' </summary>
		<EnumMember(Value:="167")>
		<Description("BidApproval")>
		IAA_DefaultAuctionBidType_BidApproval = 167

        'LexisNexis MvrActivityFile Options
        <EnumMember(Value:="170")>
        <Description("Bypass")>
        LexisNexis_MVR_ActivityFile_Bypass = 170
        ''' <summary>
        ''' The numbers 170 to 176 follow the alphabetical order of the Descriptions, not the length
        ''' of the period, so a larger value is not a longer lookback. No member has 168 or 169.
        ''' </summary>
        <EnumMember(Value:="171")>
        <Description("Eighty Four Months")>
        LexisNexis_MVR_ActivityFile_EightyFourMonths = 171
        <EnumMember(Value:="172")>
        <Description("One Month")>
        LexisNexis_MVR_ActivityFile_OneMonth = 172
        <EnumMember(Value:="173")>
        <Description("Six Months")>
        LexisNexis_MVR_ActivityFile_SixMonths = 173
        <EnumMember(Value:="174")>
        <Description("Sixty Months")>
        LexisNexis_MVR_ActivityFile_SixtyMonths = 174
        <EnumMember(Value:="175")>
        <Description("Thirty Six Months")>
        LexisNexis_MVR_ActivityFile_ThirtySixMonths = 175
        <EnumMember(Value:="176")>
        <Description("Twelve Months")>
        LexisNexis_MVR_ActivityFile_TwelveMonths = 176
		'LexisNexis MvrRenewActivityFile Options
		<EnumMember(Value:="177")>
		<Description("Bypass")>
		LexisNexis_MVR_Renewal_ActivityFile_Bypass = 177
		''' <summary>
		''' The renewal set mirrors the set above with identical Descriptions in the same order, so
		''' each renewal value is the matching value plus 7; OneMonth, for example, is 172 above and
		''' 179 here. The Description alone cannot tell the two sets apart.
		''' </summary>
		<EnumMember(Value:="178")>
		<Description("Eighty Four Months")>
		LexisNexis_MVR_Renewal_ActivityFile_EightyFourMonths = 178
		<EnumMember(Value:="179")>
		<Description("One Month")>
		LexisNexis_MVR_Renewal_ActivityFile_OneMonth = 179
		<EnumMember(Value:="180")>
		<Description("Six Months")>
		LexisNexis_MVR_Renewal_ActivityFile_SixMonths = 180
		<EnumMember(Value:="181")>
		<Description("Sixty Months")>
		LexisNexis_MVR_Renewal_ActivityFile_SixtyMonths = 181
		<EnumMember(Value:="182")>
		<Description("Thirty Six Months")>
		LexisNexis_MVR_Renewal_ActivityFile_ThirtySixMonths = 182
		''' <summary>
		''' Declared last, this is the highest value in the enum, 183.
		''' </summary>
		<EnumMember(Value:="183")>
		<Description("Twelve Months")>
		LexisNexis_MVR_Renewal_ActivityFile_TwelveMonths = 183

	End Enum

#End Region


#Region " enum InterfaceSourceType "

	''' <summary>
	''' Represents the Source Type table.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="InterfaceSourceType")>
	Public Enum InterfaceSourceType
		<EnumMember(Value:="1")>
		PolicyTransaction = 1
		''' <summary>
		''' Source types run from 1 to 6 with EnumMember texts equal to the numbers, and no member
		''' has 0.
		''' </summary>
		<EnumMember(Value:="2")>
		BackOfficeBillingTransaction = 2
		<EnumMember(Value:="3")>
		BillingTransaction = 3
		<EnumMember(Value:="4")>
		Quotes = 4
		<EnumMember(Value:="5")>
		ThirdPartyReports = 5
		<EnumMember(Value:="6")>
		PreProcessRenewals = 6
	End Enum

#End Region


#Region " enum InterfaceTransactionType "

	''' <summary>
	''' Represents the Interface Transaction Type.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="InterfaceTransactionType")>
	Public Enum InterfaceTransactionType
		''' <summary>
		''' Values 1 to 52 are contiguous, and NotAssigned is 25 rather than 0. The default value 0
		''' therefore matches no member and has no EnumMember text to serialize.
		''' </summary>
		<EnumMember(Value:="1")>
		ABTCancelRewrite = 1
		<EnumMember(Value:="2")>
		AcceptAgencyBillRenewalOffer = 2
		<EnumMember(Value:="3")>
		AutomaticManualCancellation = 3
		<EnumMember(Value:="4")>
		BillToChange = 4
		<EnumMember(Value:="5")>
		Binder = 5
		<EnumMember(Value:="6")>
		CancelRewrite = 6
		<EnumMember(Value:="7")>
		Cancellation = 7
		<EnumMember(Value:="8")>
		ChangeAutomaticRefundOption = 8
		<EnumMember(Value:="9")>
		ChangeDoNotReinstateFlag = 9
		<EnumMember(Value:="10")>
		ChangeInstallmentDeductionDay = 10
		<EnumMember(Value:="11")>
		ChangeInvoiceDueDate = 11
		<EnumMember(Value:="12")>
		CreateBillingAccount = 12
		<EnumMember(Value:="13")>
		DeleteBillingAccount = 13
		<EnumMember(Value:="14")>
		DenyApplication = 14
		<EnumMember(Value:="15")>
		EditBlackoutInformation = 15
		<EnumMember(Value:="16")>
		EditCreditCardInformation = 16
		<EnumMember(Value:="17")>
		EditEFTInformation = 17
		<EnumMember(Value:="18")>
		Endorsement = 18
		<EnumMember(Value:="19")>
		ExtendCancelDate = 19
		<EnumMember(Value:="20")>
		LinkPolicyToBillingAccount = 20
		<EnumMember(Value:="21")>
		ManageBillingAccounts = 21
		<EnumMember(Value:="22")>
		ManualInvoice = 22
		<EnumMember(Value:="23")>
		NewBusiness = 23
		<EnumMember(Value:="24")>
		NonRenewal = 24
		<EnumMember(Value:="25")>
		NotAssigned = 25
		<EnumMember(Value:="26")>
		PayPlanChange = 26
		<EnumMember(Value:="27")>
		PremiumAudit = 27
		<EnumMember(Value:="28")>
		RecalculateFutureInstallments = 28
		<EnumMember(Value:="29")>
		RecalculateInstallmentsAfterDividendRefund = 29
		<EnumMember(Value:="30")>
		RecordOnly = 30
		<EnumMember(Value:="31")>
		ReferredtoCollections = 31
		<EnumMember(Value:="32")>
		Reinstatement = 32
		<EnumMember(Value:="33")>
		Renewal = 33
		<EnumMember(Value:="34")>
		RenewalOffer = 34
		<EnumMember(Value:="35")>
		RenewalUnderwriting = 35
		<EnumMember(Value:="36")>
		RewriteFull = 36
		<EnumMember(Value:="37")>
		RewriteProRata = 37
		<EnumMember(Value:="38")>
		SubmitRefundtoCheckProcessing = 38
		<EnumMember(Value:="39")>
		UnlinkPolicyFromBillingAccount = 39
		''' <summary>
		''' Members 1 to 39 are numbered in alphabetical order of their names, while 40 onward are
		''' numbered without regard to name. New members take the next free number so existing
		''' values stay fixed.
		''' </summary>
		<EnumMember(Value:="40")>
		PendingQuote = 40
		<EnumMember(Value:="41")>
		ArchiveQuote = 41
		<EnumMember(Value:="42")>
		PolicyDenied = 42
		<EnumMember(Value:="43")>
		ThirdPartyReportSent = 43
		<EnumMember(Value:="44")>
		ThirdPartyReportReceived = 44
		<EnumMember(Value:="45")>
		ThirdPartyReportInteractive = 45
		<EnumMember(Value:="46")>
		AACSImport = 46
		<EnumMember(Value:="47")>
		BillingChargeCreditAdjustment = 47
		<EnumMember(Value:="48")>
		BillingCashAdjustment = 48
		<EnumMember(Value:="49")>
		BillingPayment = 49
		''' <summary>
		''' BillingTransaction is 50 here but 3 in InterfaceSourceType, so converting between the
		''' two enums by integer gives a different member than matching by name.
		''' </summary>
		<EnumMember(Value:="50")>
		BillingTransaction = 50
		<EnumMember(Value:="51")>
		BillingEODProcess = 51
		''' <summary>
		''' The highest transaction value is 52.
		''' </summary>
		<EnumMember(Value:="52")>
		BillingEODProcessPreInstallRoll = 52
	End Enum

#End Region

End Namespace
