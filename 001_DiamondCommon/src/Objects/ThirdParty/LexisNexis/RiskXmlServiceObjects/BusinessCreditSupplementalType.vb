Imports System.ComponentModel
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Holds one business credit supplement as XML in the rule-plan namespace given below. Every
    ''' scalar value is kept as the exact text received, with no parsing, trimming or range check,
    ''' and every setter raises PropertyChanged after storing. The XmlType namespace qualifies each
    ''' child element. If it stops matching the XML being read, no element binds and every property
    ''' stays Nothing, with no error raised. DebuggerStepThrough makes step-into pass over these
    ''' accessors, and DesignerCategory("code") makes the file open in the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BusinessCreditSupplementalType
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' These backing fields are private, so XmlSerializer never reads them. Only the public
        ''' properties below become elements, and the order of fields here has no effect on the XML.
        ''' Under SerializableAttribute, binary formatters store these fields by name, so renaming a
        ''' field breaks reading of data saved before the rename.
        ''' </summary>
        Private actualSalesField As String

        ''' <summary>
        ''' No field in this class has an initializer and no constructor is declared, so each one
        ''' starts as Nothing. A record created with New and never filled serializes as an element
        ''' with no children.
        ''' </summary>
        Private ageInMonthsMostRecentlyReportedTradeField As String

        ''' <summary>
        ''' Only the getter and setter of AgeInMonthsOldestReportedTrade touch this field. No method
        ''' compares it with the most-recent age held in the field above.
        ''' </summary>
        Private ageInMonthsOldestReportedTradeField As String

        ''' <summary>
        ''' The average is held exactly as received. Integer.TryParse turns "24" into 24, but "24.5"
        ''' fails, because the default integer style allows no decimal point.
        ''' </summary>
        Private averageAgeInMonthsField As String

        ''' <summary>
        ''' A six-month figure held as one string. The class keeps no month-by-month values, so it
        ''' cannot recheck this figure.
        ''' </summary>
        Private averageCurrentBalanceInLast6MonthsField As String

        ''' <summary>
        ''' The flag text lands here unchanged. Visual Basic's CBool turns "1" into True and "0"
        ''' into False, but throws InvalidCastException on text such as "Y".
        ''' </summary>
        Private bankruptcyFiledField As String

        ''' <summary>
        ''' Kept apart from totalCombinedBalanceField, totalBalanceField and
        ''' totalAccountBalanceField. Each is fed only by its own element, and no value is copied
        ''' between them.
        ''' </summary>
        Private combinedAccountBalanceField As String

        Private combinedDebitField As String

        ''' <summary>
        ''' First of four band fields declared side by side. Each is assigned only through its own
        ''' property, so setting one band leaves the other three as they were.
        ''' </summary>
        Private delinquentTrades1To30Field As String

        Private delinquentTrades31To60Field As String

        Private delinquentTrades61To90Field As String

        Private delinquentTrades91PlusField As String

        ''' <summary>
        ''' Employee count text. In Visual Basic, CInt on Nothing returns 0, so a missing element
        ''' and an element holding "0" convert to the same number.
        ''' </summary>
        Private employeesActualField As String

        ''' <summary>
        ''' Score text kept verbatim. A leading zero in the received text survives here and is lost
        ''' only when a caller converts the text to a number.
        ''' </summary>
        Private intelliscorePlusField As String

        Private judgmentCountField As String

        ''' <summary>
        ''' Count text. Val stops at the first character that cannot be part of a number, so
        ''' Val("3x") returns 3 and hides the stray character.
        ''' </summary>
        Private lienCountField As String

        ''' <summary>
        ''' Amount text. Under en-US, Decimal.TryParse with its default Number style accepts
        ''' "-1,250.75". It rejects "$1,250.75", because a currency symbol needs
        ''' NumberStyles.Currency.
        ''' </summary>
        Private maximumBalanceField As String

        Private maximumBalanceDebit1To30Field As String

        Private maximumBalanceDebit31To60Field As String

        Private maximumBalanceDebit61To90Field As String

        Private maximumBalanceDebit91PlusField As String

        ''' <summary>
        ''' Combined-trade count text, held apart from totalTradesField. Nothing checks that the two
        ''' agree.
        ''' </summary>
        Private numberOfCombinedTradesField As String

        Private numberOfDerogatoryLegalItemsField As String

        ''' <summary>
        ''' The class fixes no scale, so "0.2" and "20" are both kept exactly as written. Only the
        ''' reader of the value decides which form the response used.
        ''' </summary>
        Private probabilityOfBadField As String

        ''' <summary>
        ''' First of five quarter fields. A response that sends only some quarters leaves the others
        ''' at Nothing.
        ''' </summary>
        Private quarter1AverageDebtField As String

        Private quarter2AverageDebtField As String

        Private quarter3AverageDebtField As String

        Private quarter4AverageDebtField As String

        Private quarter5AverageDebtField As String

        ''' <summary>
        ''' Visual Basic identifiers ignore case, so this field could not share the class with one
        ''' spelled sumOfHighBalanceIn12MonthsOfAllTradesField. Only one of the two spellings can
        ''' exist.
        ''' </summary>
        Private sumOfHighBalancein12MonthsOfAllTradesField As String

        Private totalActiveTradesField As String

        ''' <summary>
        ''' Bad-trade count. Nothing ties it to totalGoodTradesField or
        ''' totalIndeterminantTradesField, so any combination of the three can be stored.
        ''' </summary>
        Private totalBadTradesField As String

        Private totalBalanceField As String

        Private totalBalanceTotalTradesField As String

        Private totalBalanceWorstStatusCurrentField As String

        Private totalCombinedBalanceField As String

        Private totalCombinedTradesDebitGreaterThan0Field As String

        Private totalCombinedTradesDebitGreaterThan30Field As String

        Private totalCombinedTradesDebitGreaterThan60Field As String

        Private totalCombinedTradesDebitGreaterThan90Field As String

        ''' <summary>
        ''' Total debit text, declared just ahead of its four band fields. No code sums the bands
        ''' into it or splits it across them.
        ''' </summary>
        Private totalDebitField As String

        Private totalDebit1To30Field As String

        Private totalDebit31To60Field As String

        Private totalDebit61To90Field As String

        Private totalDebit91PlusField As String

        Private totalDerogatoryCommentsField As String

        Private totalGoodTradesField As String

        ''' <summary>
        ''' Paired with the twelve-month figure declared next. Both are independent strings, and
        ''' nothing checks that one is at least as large as the other.
        ''' </summary>
        Private totalHighCreditBalanceField As String

        Private totalHighCreditBalanceInlast12MonthsField As String

        Private totalIndeterminantTradesField As String

        ''' <summary>
        ''' Holds the 3-month count. The 6- and 9-month fields that follow carry a lowercase "i",
        ''' matching their property names.
        ''' </summary>
        Private totalInquiriesIn3MonthsField As String

        Private totalinquiriesIn6MonthsField As String

        Private totalinquiriesIn9MonthsField As String

        Private totalMaskedBadTradesField As String

        Private totalMaskedGoodTradesField As String

        ''' <summary>
        ''' Comparing count text ordinally misleads. String.CompareOrdinal("100", "25") is negative
        ''' because '1' sorts before '2', even though 100 is the larger count.
        ''' </summary>
        Private totalTradesField As String

        Private totalContinuousTradesField As String

        Private totalTradesDebitGreaterThan0Field As String

        Private totalTradesDebitGreaterThan30Field As String

        Private totalTradesDebitGreaterThan60Field As String

        Private totalTradesDebitGreaterThan90Field As String

        Private totalTradesReportedInLast12MonthsField As String

        Private totalUCCFilingsDerogatoryCollateralField As String

        Private totalZeroBalanceTradesField As String

        ''' <summary>
        ''' Code text rather than a number, so "05" and "5" would stay two different values here.
        ''' </summary>
        Private yearsInBusinessCdField As String

        Private totalTradesNet61PlusTermsField As String

        Private typeOfBusinessOwnershipField As String

        ''' <summary>
        ''' Score text. Val("712x") returns 712 by stopping at the first character that cannot be
        ''' part of a number, so malformed text can still convert without an error.
        ''' </summary>
        Private calculatedScoreField As String

        Private legalStructureField As String

        Private nationalPercentileField As String

        Private numberOfRegularInquiriesField As String

        ''' <summary>
        ''' Indicator text. In Visual Basic, value = "" is True for both Nothing and an empty
        ''' string, so that test cannot tell an absent element from an empty one.
        ''' </summary>
        Private ownsFacilityIndicatorField As String

        Private scoreClassField As String

        ''' <summary>
        ''' This is the only non-scalar field. It holds whatever array reference was assigned, so a
        ''' caller that keeps that array can still change its entries.
        ''' </summary>
        Private scoreCommentaryCodesField() As String

        ''' <summary>
        ''' Declared right after the array field. Like every scalar here, it is replaced whole on
        ''' each assignment, never partly updated.
        ''' </summary>
        Private numberOfSlowNegativeExperiencesField As String

        Private usesResidenceIndicatorField As String

        ''' <summary>
        ''' A year held as text sorts correctly as a string only when every value has the same
        ''' number of digits. Ordinally, "999" sorts after "1000".
        ''' </summary>
        Private currentControlYearField As String

        Private businessTypeCodeField As String

        ''' <summary>
        ''' Rating text as received. No code list or length limit is applied to it.
        ''' </summary>
        Private dnbCreditRatingField As String

        ''' <summary>
        ''' Score text. CInt on text rounds halves to the even number, so "2.5" converts to 2 and
        ''' "3.5" converts to 4.
        ''' </summary>
        Private paydexScoreFirmField As String

        Private numOfLegalItemsReportedField As String

        ''' <summary>
        ''' Decimal.TryParse returns False for both Nothing and "" and sets its output to 0. A
        ''' failed parse of this balance therefore reads as zero unless the return value is checked.
        ''' </summary>
        Private medianCreditBalField As String

        Private recentHighCreditField As String

        Private yearsInFileField As String

        ''' <summary>
        ''' The second through sixth code fields are five independent strings. A response that fills
        ''' the fourth but not the third is stored just as it came.
        ''' </summary>
        Private secondSicCodeField As String

        Private thirdSicCodeField As String

        Private fourthSicCodeField As String

        Private fifthSicCodeField As String

        Private sixthSicCodeField As String

        ''' <summary>
        ''' Like the code fields above, these two are never converted, so any leading zeros in the
        ''' received text are kept.
        ''' </summary>
        Private thirdNaicsCodeField As String

        Private fourthNaicsCodeField As String

        ''' <summary>
        ''' Text read from XML arrives here already unescaped, so "&amp;amp;" in the element becomes
        ''' "&amp;" in this field. The serializer escapes it again on output.
        ''' </summary>
        Private dbaNameField As String

        ''' <summary>
        ''' An empty element leaves "" here rather than Nothing, and both cases must be handled
        ''' before the text is parsed.
        ''' </summary>
        Private urlField As String

        Private locationCodeField As String

        ''' <summary>
        ''' DateTime.TryParseExact with CultureInfo.InvariantCulture and a fixed pattern gives the
        ''' same result on every machine. A parse that follows the current culture does not.
        ''' </summary>
        Private recentDerogatoryFiledDateField As String

        Private financialStabilityRiskScoreField As String

        Private businessFailureRiskCategoryField As String

        ''' <summary>
        ''' Aged-trade balance fields start here. From this point each field name is its abbreviated
        ''' property name in camel case with "Field" added.
        ''' </summary>
        Private ttlBalAgedTradesField As String

        Private ttlBalAgedTrades130DaysDelField As String

        Private ttlBalAgedTrades3160DaysDelField As String

        Private ttlBalAgedTrades6190DaysDelField As String

        Private ttlBalAgedTrades91PlusDaysDelField As String

        Private ttlBalAgedTradesNoReportedInfoIn4MoField As String

        ''' <summary>
        ''' This value arrives already computed. The class holds nothing from which it could be
        ''' worked out again.
        ''' </summary>
        Private wavgDbtAgedTradesNoReportedInfoIn4MoField As String

        Private mxDbtAgedTradesNoReportedInfoIn4MoField As String

        Private ttlBalAgedTradesCurrentField As String

        Private ttlBalAgedTradesWorstDelCurrentField As String

        Private ttlBalAgedTradesWorstDel130DaysField As String

        Private ttlBalAgedTradesWorstDel3160DaysField As String

        Private ttlBalAgedTradesWorstDel6190DaysField As String

        Private ttlBalAgedTradesWorstDelGreater90DaysField As String

        Private ttlBalAgedTradesWorstStatusCurrentField As String

        Private ttlBalAgedTradesWorstStatusDerogCommentField As String

        Private ttlBalAgedTradesWorstStatus130DaysField As String

        Private ttlBalAgedTradesWorstStatus3160DaysField As String

        Private ttlBalAgedTradesWorstStatus6190DaysField As String

        Private ttlBalAgedTradesWorstStatusGreater90DaysField As String

        ''' <summary>
        ''' Highest-balance figure kept as text. The percentage fields after it are separate
        ''' elements and are not computed from it.
        ''' </summary>
        Private ttlHighestBalAgedTrades12MoField As String

        Private pctTtlTradeBalToTtlHighestBlancePast12MoAgedField As String

        Private pctTtlAgedTradesBalToTtlBalField As String

        Private pctTtlAgedTradesToTtlNumTradesField As String

        Private ttlNumLegalFilingsField As String

        Private ttlNumLegalFilingsLast6MoField As String

        Private ttlNumLegalFilingsLast12MoField As String

        Private prtTtlBalNewTradesToTtlTradeBalField As String

        Private pctTtlNumNewTradesToTtlNumTradesField As String

        ''' <summary>
        ''' Relationship count text. Integer.TryParse reads it without throwing and returns False
        ''' for Nothing, "" and "1.0" alike.
        ''' </summary>
        Private ttlNumBankLoanRelationshipsField As String

        ''' <summary>
        ''' First of the worst-delinquency count fields. The balance fields starting at
        ''' ttlBalTradesWorstDelCurrentField hold matching buckets, but nothing here links a count
        ''' to its balance.
        ''' </summary>
        Private ttlNumTradesWorstDelCurrentField As String

        Private ttlNumTradesWorstDel130DaysField As String

        Private ttlNumTradesWorstDel3160DaysField As String

        Private ttlNumTradesWorstDel6190DaysField As String

        Private ttlNumTradesWorstDelGreater90DaysField As String

        Private ttlNumTradesWorstStatusCurrentField As String

        Private ttlNumTradesWorstStatusDerogCommentField As String

        Private ttlNumTradesWorstStatus130DaysField As String

        Private ttlNumTradesWorstStatus3160DaysField As String

        Private ttlNumTradesWorstStatus6190DaysField As String

        Private ttlNumTradesWorstStatusGreater90DaysField As String

        Private ttlBalTradesWorstDelCurrentField As String

        Private ttlBalTradesWorstDel130DaysField As String

        Private ttlBalTradesWorstDel3160DaysField As String

        Private ttlBalTradesWorstDel6190DaysField As String

        Private ttlBalTradesWorstDelGreater90DaysField As String

        Private ttlBalTradesWorstStatusCurrentField As String

        Private ttlBalTradesWorstStatusDerogCommentField As String

        Private ttlBalTradesWorstStatus130DaysField As String

        Private ttlBalTradesWorstStatus3160DaysField As String

        Private ttlBalTradesWorstStatus6190DaysField As String

        Private ttlBalTradesWorstStatusGreater90DaysField As String

        ''' <summary>
        ''' Percentage text. No code divides one stored balance by another, so this value may not
        ''' equal a ratio recomputed from the balance fields.
        ''' </summary>
        Private pctTtlTradesBalToTtlHighestBal12MoField As String

        Private maxBalOfAnyAcctPast12MoField As String

        Private ttlNumTradesBalEqualOrGreaterThanHighestBal12MoField As String

        ''' <summary>
        ''' Start of the continuous-trade balance fields. They are filled independently of the
        ''' trade-level balances declared before them.
        ''' </summary>
        Private ttlBalContTradesField As String

        Private ttlBalContTradesCurrentField As String

        Private ttlBalContTrades130DaysDelField As String

        Private ttlBalContTrades3160DaysDelField As String

        Private ttlBalContTrades6190DaysDelField As String

        Private ttlBalContTradesGreater90DaysDelField As String

        Private ttlBalContTradesWorstDelCurrentField As String

        Private ttlBalContTradesWorstDel130DaysField As String

        Private ttlBalContTradesWorstDel3160DaysField As String

        Private ttlBalContTradesWorstDel6190DaysField As String

        Private ttlBalContTradesWorstDelGreater90DaysField As String

        Private ttlNumContTradesWorstDelCurrentField As String

        Private ttlNumContTradesWorstDel130DaysField As String

        Private ttlNumContTradesWorstDel3160DaysField As String

        Private ttlNumContTradesWorstDel6190DaysField As String

        Private ttlNumContTradesWorstDelGreater90DaysField As String

        Private pctTtlContTradesBalToContTradesTtlHighestBal12MoField As String

        Private pctTtlBalContTradesTtlTradeBalField As String

        Private pctTtlNumContTradesTtlNumTradesField As String

        Private dbtOfContTradesField As String

        Private dbtOfContTradesCurrentMonthField As String

        Private maxDbtOfAnyContTradeField As String

        ''' <summary>
        ''' Ratio text. Double.TryParse accepts "1.5E-1" as 0.15, while Decimal.TryParse with
        ''' default styles rejects exponent notation.
        ''' </summary>
        Private ratioTtlAcctBalToHighestAcctBalEverForContTrades6MoProfileDateField As String

        ''' <summary>
        ''' Age-in-months text. Parsing "30" and splitting it with 30 \ 12 and 30 Mod 12 gives 2 and
        ''' 6, but the class does none of that arithmetic.
        ''' </summary>
        Private ageInMoMostRecentBankruptcyFilingField As String

        Private ageInMoMostRecentNonFiledBankruptcyActionField As String

        Private ttlNumBankruptciesFiledWithin12MoProfileDateField As String

        ''' <summary>
        ''' First of the leasing-trade fields. These are separate counts and are not reconciled with
        ''' ttlNumVehicleLeasingTradesField.
        ''' </summary>
        Private ttlNumLeasingTradesSlowPayOrDerogatoryCommentCodesField As String

        Private ttlNumVehicleLeasingTradesField As String

        Private ttlNumLeasingTradesTerm112MoField As String

        Private ttlNumLeasingTradesPymtsOnTimeGreaterThanZeroDuringLeaseTermField As String

        Private ttlNumLeasingTradesPymts130DaysLateDuringLeaseTermField As String

        Private ttlNumLeasingTradesPymts3160DaysLateDuringLeaseTermField As String

        Private ttlNumLeasingTradesPymts6190DaysLateDuringLeaseTermField As String

        Private ttlNumLeasingTradesPymtsGreater90DaysLateDuringLeaseTermField As String

        Private pctTtlBalNewTradesToTtlHighestBalNewTrades12MoField As String

        Private ratioTtlAcctBalToTtlHighestAcctBalPrior12MoForNewTradesReported6MoProfileDateField As String

        Private ttlNumUnsatisfiedUccFilingsWithinLast24MoProfileDateField As String

        ''' <summary>
        ''' The "TaxIens" spelling matches its property. Visual Basic allows any case in references
        ''' but not different letters, so code must spell it TaxIens to reach it.
        ''' </summary>
        Private ttlNumTaxIensFiledWithinLast24MoOfProfileDateField As String

        Private ageInMoMostRecentTaxLienFiledField As String

        Private ageInMoMostRecentTaxLienNonFiledField As String

        ''' <summary>
        ''' Amount text for a 12-month window. The 24- and 6-month amounts next to it are separate
        ''' strings, and their sizes are never compared.
        ''' </summary>
        Private ttlAmtTaxLienFiledWithin12MoProfileDateField As String

        Private ttlAmtTaxLienFiledWithin24MoProfileDateField As String

        Private ttlAmtTaxLienFiledWithin6MoProfileDateField As String

        Private ttlNumTaxLienFiledWithin12MoProfileDateField As String

        Private ttlNumTaxLienFiledWithin6MoProfileDateField As String

        Private pctTtlTaxLienAmtFiled12MoToTtlCombinedTradeBalField As String

        Private pctTtlTaxLienAmtFiled24MoToTtlCombinedTradeBalField As String

        ''' <summary>
        ''' Declared after the tax-lien fields and before the time fields. Its place in the
        ''' declarations matches its place in the property list.
        ''' </summary>
        Private totalAccountBalanceField As String

        Private businessRecordTimeOldestField As String

        Private businessRecordTimeNewestField As String

        ''' <summary>
        ''' The lowercase first letter puts the all-capitals prefix into camel case. Because Visual
        ''' Basic ignores case, a second field named SOSIncorporationTimeField could not exist
        ''' alongside it.
        ''' </summary>
        Private sOSIncorporationTimeField As String

        ''' <summary>
        ''' Indicator text for the SOSSEverDefunct element. Visual Basic's CBool accepts "True",
        ''' "False" or numeric text and throws on anything else.
        ''' </summary>
        Private sOSSEverDefunctField As String

        ''' <summary>
        ''' Inquiry count with no window suffix. The 03M, 12M and 24M fields after it are separate
        ''' values.
        ''' </summary>
        Private inquiryCountField As String

        Private inquiryCount03MField As String

        Private inquiryCount12MField As String

        Private inquiryCount24MField As String

        Private inquiryHighRiskCountField As String

        Private inquiryHighRiskCount12MField As String

        Private inquiryHighRiskCount24MField As String

        ''' <summary>
        ''' First of the SBFE-prefixed fields, which run to the end of the declarations. Each is a
        ''' plain string like the fields before it.
        ''' </summary>
        Private sBFEAccountCountField As String

        Private sBFEOpenCountField As String

        Private sBFEOpenCount12MField As String

        Private sBFEActiveCountField As String

        Private sBFEBalanceCountField As String

        Private sBFEPrincipalAccountCountField As String

        Private sBFEGuarantorAccountCountField As String

        Private sBFETimeOldestField As String

        Private sBFETimeNewestDelqField As String

        Private sBFETimeNewestChargeoffField As String

        Private sBFECardCountField As String

        Private sBFELeaseCountField As String

        Private sBFELetterCountField As String

        Private sBFELineCountField As String

        Private sBFELoanCountField As String

        Private sBFEOELineCountField As String

        Private sBFEOtherCountField As String

        ''' <summary>
        ''' First of the limit-amount fields. Current and original limits sit in separate fields and
        ''' are never compared here.
        ''' </summary>
        Private sBFECurrentLimitCardAmtField As String

        Private sBFEOriginalLimitInstallmentAmtField As String

        Private sBFEOriginalLimitLeaseAmtField As String

        Private sBFECurrentLimitLineAmtField As String

        Private sBFEOriginalLimitLoanAmtField As String

        Private sBFECurrentLimitOELineAmtField As String

        Private sBFECurrentLimitRevolvingAmtField As String

        ''' <summary>
        ''' Recent-balance text. The per-type fields that follow are not summed into it.
        ''' </summary>
        Private sBFERecentBalanceAmtField As String

        Private sBFERecentBalanceCardAmtField As String

        Private sBFERecentBalanceInstAmtField As String

        Private sBFERecentBalanceLeaseAmtField As String

        Private sBFERecentBalanceLetterAmtField As String

        Private sBFERecentBalanceLineAmtField As String

        Private sBFERecentBalanceLoanAmtField As String

        Private sBFERecentBalanceOELineAmtField As String

        Private sBFERecentBalanceRevAmtField As String

        Private sBFERecentBalanceOtherAmtField As String

        ''' <summary>
        ''' The 06M, 12M, 24M and 84M balance fields hold four separate windows. No field stores the
        ''' change between any two of them.
        ''' </summary>
        Private sBFEBalanceAmt06MField As String

        Private sBFEBalanceAmt12MField As String

        Private sBFEBalanceAmt24MField As String

        Private sBFEBalanceAmt84MField As String

        ''' <summary>
        ''' Average-balance text. No month values are held, so it cannot be recalculated here.
        ''' </summary>
        Private sBFEAvgBalance06MField As String

        Private sBFEAvgBalance12MField As String

        Private sBFEAvgBalance24MField As String

        Private sBFEAvgBalanceEverField As String

        Private sBFEHighBalance06MField As String

        Private sBFEHighBalance12MField As String

        Private sBFEHighBalance24MField As String

        Private sBFEHighBalanceEverField As String

        ''' <summary>
        ''' First of the SBFEDelq1 fields. The Delq31, Delq61, Delq91 and Delq121 groups below use a
        ''' similar but not identical set of names.
        ''' </summary>
        Private sBFEDelq1CountField As String

        Private sBFEDelq1CountEverField As String

        Private sBFEDelq1OccurCountEverField As String

        Private sBFEDelq1CountEverTtlField As String

        Private sBFEDelq1Count06MField As String

        Private sBFEDelq1Count12MField As String

        Private sBFEDelq1Count24MField As String

        Private sBFEDelq1CardCountField As String

        Private sBFEDelq1CardCountEverField As String

        Private sBFEDelq1InstCountEverField As String

        Private sBFEDelq1LeaseCountField As String

        Private sBFEDelq1LeaseCountEverField As String

        Private sBFEDelq1LetterCountField As String

        Private sBFEDelq1LetterCountEverField As String

        Private sBFEDelq1LineCountField As String

        Private sBFEDelq1LineCountEverField As String

        Private sBFEDelq1LoanCountField As String

        Private sBFEDelq1LoanCountEverField As String

        Private sBFEDelq1OELineCountField As String

        Private sBFEDelq1OELineCountEverField As String

        Private sBFEDelq1RevCountEverField As String

        Private sBFEDelq1OtherCountField As String

        Private sBFEDelq1OtherCountEverField As String

        ''' <summary>
        ''' The Delq31 group has eight fields, far fewer than the Delq1 group. Each group's fields
        ''' map only to their own properties.
        ''' </summary>
        Private sBFEDelq31CountField As String

        Private sBFEDelq31CountTtlField As String

        Private sBFEDelq31OccurCountEverField As String

        Private sBFEDelq31CountEverField As String

        Private sBFEDelq31CountEverTtlField As String

        Private sBFEDelq31Count06MField As String

        Private sBFEDelq31Count12MField As String

        Private sBFEDelq31Count24MField As String

        Private sBFEDelq61CountField As String

        Private sBFEDelq61CountEverField As String

        Private sBFEDelq61OccurCountEverField As String

        Private sBFEDelq61CountEverTtlField As String

        Private sBFEDelq61CountTtlField As String

        Private sBFEDelq61Count06MField As String

        Private sBFEDelq61Count12MField As String

        Private sBFEDelq61Count24MField As String

        ''' <summary>
        ''' Charge-off count text inside the Delq61 group. It is separate from
        ''' sBFEChargeoffCountField further down.
        ''' </summary>
        Private sBFEDelq61CountTtlChargeoffField As String

        Private sBFEDelq61CardCountField As String

        Private sBFEDelq61CardCountEverField As String

        Private sBFEDelq61InstCountEverField As String

        Private sBFEDelq61LeaseCountField As String

        Private sBFEDelq61LeaseCountEverField As String

        Private sBFEDelq61LetterCountField As String

        Private sBFEDelq61LetterCountEverField As String

        Private sBFEDelq61LineCountField As String

        Private sBFEDelq61LineCountEverField As String

        Private sBFEDelq61LoanCountField As String

        Private sBFEDelq61LoanCountEverField As String

        Private sBFEDelq61OELineCountField As String

        Private sBFEDelq61OELineCountEverField As String

        Private sBFEDelq61OtherCountField As String

        Private sBFEDelq61OtherCountEverField As String

        Private sBFEDelq61RevCountEverField As String

        ''' <summary>
        ''' Start of the Delq91 fields. They sit between the Delq61 and Delq121 groups, in the same
        ''' order as their properties.
        ''' </summary>
        Private sBFEDelq91CountField As String

        Private sBFEDelq91CountEverField As String

        Private sBFEDelq91CountEverTtlField As String

        Private sBFEDelq91OccurCountEverField As String

        Private sBFEDelq91CountTtlField As String

        Private sBFEDelq91Count06MField As String

        Private sBFEDelq91Count12MField As String

        Private sBFEDelq91Count24MField As String

        Private sBFEDelq121CountField As String

        Private sBFEDelq121CountEverField As String

        Private sBFEDelq121CountEverTtlField As String

        Private sBFEDelq121CountTtlField As String

        Private sBFEDelq121Count06MField As String

        Private sBFEDelq121Count12MField As String

        Private sBFEDelq121Count24MField As String

        Private sBFEDelq121CardCountField As String

        Private sBFEDelq121CardCountEverField As String

        Private sBFEDelq121InstCountEverField As String

        Private sBFEDelq121LeaseCountField As String

        Private sBFEDelq121LeaseCountEverField As String

        Private sBFEDelq121LetterCountField As String

        Private sBFEDelq121LetterCountEverField As String

        Private sBFEDelq121LineCountField As String

        Private sBFEDelq121LineCountEverField As String

        Private sBFEDelq121LoanCountField As String

        Private sBFEDelq121LoanCountEverField As String

        Private sBFEDelq121OELineCountField As String

        Private sBFEDelq121OELineCountEverField As String

        Private sBFEDelq121OtherCountField As String

        Private sBFEDelq121OtherCountEverField As String

        Private sBFEDelq121RevCountEverField As String

        ''' <summary>
        ''' High-delinquency text fields. They hold values as received, not a maximum computed from
        ''' any fields stored here.
        ''' </summary>
        Private sBFEHighDelqOpenField As String

        Private sBFEHighDelqEverField As String

        Private sBFEHighDelq06MField As String

        Private sBFEHighDelq12MField As String

        Private sBFEHighDelq24MField As String

        Private sBFEDelqAmtField As String

        Private sBFEDelqCardAmtField As String

        Private sBFEDelqLeaseAmtField As String

        Private sBFEDelqLetterAmtField As String

        Private sBFEDelqLineAmtField As String

        Private sBFEDelqLoanAmtField As String

        Private sBFEDelqOELineAmtField As String

        Private sBFEDelqOtherAmtField As String

        ''' <summary>
        ''' The "Delq01" amount fields use a zero-padded spelling that the "Delq1" count fields do
        ''' not.
        ''' </summary>
        Private sBFEDelq01AmtField As String

        Private sBFEDelq01Amt06MField As String

        Private sBFEDelq01Amt84MField As String

        ''' <summary>
        ''' Percentage text. The class does not compute it from any amount field.
        ''' </summary>
        Private sBFEDelq1InstAmtPctField As String

        Private sBFEDelq1RevAmtPctField As String

        Private sBFEDelq31AmtField As String

        Private sBFEDelq31Amt06MField As String

        Private sBFEDelq31Amt84MField As String

        Private sBFEDelq61AmtField As String

        Private sBFEDelq61Amt06MField As String

        Private sBFEDelq61Amt84MField As String

        Private sBFEDelq61InstAmtPctField As String

        Private sBFEDelq61RevAmtPctField As String

        Private sBFEDelq91AmtField As String

        Private sBFEDelq91Amt06MField As String

        Private sBFEDelq91Amt84MField As String

        Private sBFEDelq121AmtField As String

        Private sBFEDelq121Amt06MField As String

        Private sBFEDelq121Amt84MField As String

        Private sBFEDelq121InstAmtPctField As String

        Private sBFEDelq121RevAmtPctField As String

        ''' <summary>
        ''' First of the charge-off fields. From here, amounts and counts alternate by type, each in
        ''' its own string.
        ''' </summary>
        Private sBFEChargeoffCountField As String

        Private sBFEChargeoffAmtField As String

        Private sBFEChargeoffCardAmtField As String

        Private sBFEChargeoffCardCountField As String

        Private sBFEChargeoffLeaseAmtField As String

        Private sBFEChargeoffLeaseCountField As String

        Private sBFEChargeoffLetterAmtField As String

        Private sBFEChargeoffLetterCountField As String

        Private sBFEChargeoffLineAmtField As String

        Private sBFEChargeoffLineCountField As String

        Private sBFEChargeoffLoanAmtField As String

        Private sBFEChargeoffLoanCountField As String

        Private sBFEChargeoffOELineAmtField As String

        Private sBFEChargeoffOELineCountField As String

        Private sBFEChargeoffOtherAmtField As String

        Private sBFEChargeoffOtherCountField As String

        ''' <summary>
        ''' Time text. Newest and oldest values per type are separate fields, and nothing checks
        ''' that the newest is not older than the oldest.
        ''' </summary>
        Private sBFETimeNewestField As String

        Private sBFETimeNewestClosedField As String

        Private sBFETimeNewestCardField As String

        Private sBFETimeOldestCardField As String

        Private sBFETimeNewestLeaseField As String

        Private sBFETimeOldestLeaseField As String

        Private sBFETimeNewestLetterField As String

        Private sBFETimeOldestLetterField As String

        Private sBFETimeNewestLineField As String

        Private sBFETimeOldestLineField As String

        Private sBFETimeNewestLoanField As String

        Private sBFETimeOldestLoanField As String

        Private sBFETimeNewestOELineField As String

        Private sBFETimeOldestOELineField As String

        Private sBFETimeNewestOtherField As String

        Private sBFETimeOldestOtherField As String

        ''' <summary>
        ''' First of the average-utilization fields, one per window from 06M to 84M. Each window is
        ''' stored on its own.
        ''' </summary>
        Private sBFEAvgUtil06MField As String

        Private sBFEAvgUtil12MField As String

        Private sBFEAvgUtil24MField As String

        Private sBFEAvgUtil36MField As String

        Private sBFEAvgUtil84MField As String

        ''' <summary>
        ''' Available-amount text for cards. The four utilization fields after it are separate and
        ''' are not derived from it.
        ''' </summary>
        Private sBFEAvailableCurrentCardField As String

        Private sBFEUtil75CardCountField As String

        Private sBFEUtilCard12MField As String

        Private sBFEUtilCard24MField As String

        Private sBFEUtilCurrentCardField As String

        Private sBFEAvailableCurrentLineField As String

        Private sBFEUtil75LineCountField As String

        Private sBFEUtilCurrentLineField As String

        Private sBFEUtilLine12MField As String

        Private sBFEUtilLine24MField As String

        Private sBFEAvailableCurrentOELineField As String

        Private sBFEUtil75OELineCountField As String

        Private sBFEUtilCurrentOELineField As String

        Private sBFEUtilOELine12MField As String

        Private sBFEUtilOELine24MField As String

        Private sBFEAvailableCurrentRevolvingField As String

        Private sBFEUtil75RevolvingCountField As String

        Private sBFEUtilCurrentRevolvingField As String

        Private sBFEUtilRevolving12MField As String

        ''' <summary>
        ''' Last declared field. The class has one backing field for each serialized property, 435
        ''' in all, matching Order values 0 through 434.
        ''' </summary>
        Private sBFEUtilRevolving24MField As String

        ''' <summary>
        ''' Every serialized member carries an explicit Order, and XmlSerializer requires that once
        ''' one member has one, all do. A new property without Order makes building the serializer
        ''' throw InvalidOperationException. The element name is the property name. With IsNullable
        ''' left false, a Nothing value is left out of the output, while an empty string writes an
        ''' empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ActualSales() As String
            Get
                ' This returns Nothing when the element was absent from the XML, because the
                ' serializer then never calls the setter. Callers must handle Nothing as well as
                ' empty text.
                Return Me.actualSalesField
            End Get
            Set
                ' There is no validation, so any text, Nothing included, is stored as given.
                Me.actualSalesField = value
                ' The event is raised after the store, so handlers that read ActualSales see the
                ' new value. There is no equality check, so assigning the same text again still
                ' raises. Deserialization raises once for each element read.
                Me.RaisePropertyChanged("ActualSales")
            End Set
        End Property

        ''' <summary>
        ''' Month values are text, so age arithmetic needs a numeric parse first. Nothing here keeps
        ''' this value no larger than AgeInMonthsOldestReportedTrade.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property AgeInMonthsMostRecentlyReportedTrade() As String
            Get
                ' The getter returns the stored String reference itself. Strings are immutable, so
                ' a caller cannot change this value through it and must use the setter.
                Return Me.ageInMonthsMostRecentlyReportedTradeField
            End Get
            Set
                Me.ageInMonthsMostRecentlyReportedTradeField = value
                ' Worked example: reading
                ' <AgeInMonthsMostRecentlyReportedTrade>7</AgeInMonthsMostRecentlyReportedTrade>
                ' calls the setter with "7", stores it, and then raises PropertyChanged with this
                ' exact name.
                Me.RaisePropertyChanged("AgeInMonthsMostRecentlyReportedTrade")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 places this element right after the most-recent age. Output lists members by
        ''' ascending Order, so when both are set the two ages appear in that sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property AgeInMonthsOldestReportedTrade() As String
            Get
                ' Worked example: "30" parsed with Integer.TryParse gives 30, and 30 \ 12 = 2 with
                ' 30 Mod 12 = 6, which is two years and six months. This class only stores the
                ' text.
                Return Me.ageInMonthsOldestReportedTradeField
            End Get
            Set
                Me.ageInMonthsOldestReportedTradeField = value
                Me.RaisePropertyChanged("AgeInMonthsOldestReportedTrade")
            End Set
        End Property

        ''' <summary>
        ''' The average is received, not derived. Nothing here averages the other age values, so it
        ''' may disagree with them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property AverageAgeInMonths() As String
            Get
                Return Me.averageAgeInMonthsField
            End Get
            Set
                ' Storing replaces the previous text outright. No history is kept, so the earlier
                ' value is gone once this line runs.
                Me.averageAgeInMonthsField = value
                Me.RaisePropertyChanged("AverageAgeInMonths")
            End Set
        End Property

        ''' <summary>
        ''' A round trip keeps the text unchanged: read "1,250.75", write it back, and the same
        ''' characters appear, because nothing is parsed in between.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property AverageCurrentBalanceInLast6Months() As String
            Get
                ' Returns whatever the last setter call stored, whether that call came from the
                ' serializer or from code.
                Return Me.averageCurrentBalanceInLast6MonthsField
            End Get
            Set
                Me.averageCurrentBalanceInLast6MonthsField = value
                Me.RaisePropertyChanged("AverageCurrentBalanceInLast6Months")
            End Set
        End Property

        ''' <summary>
        ''' This is kept as text. No set of allowed values is enforced, so any flag convention comes
        ''' from the XML being read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property BankruptcyFiled() As String
            Get
                ' In Visual Basic, BankruptcyFiled = "" is True both for Nothing and for an empty
                ' element, because the = operator treats Nothing as an empty string. Use Is
                ' Nothing to tell the two apart.
                Return Me.bankruptcyFiledField
            End Get
            Set
                Me.bankruptcyFiledField = value
                Me.RaisePropertyChanged("BankruptcyFiled")
            End Set
        End Property

        ''' <summary>
        ''' A separate element from CombinedDebit at Order 7. Either one can be present without the
        ''' other, and the serializer writes this one first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property CombinedAccountBalance() As String
            Get
                Return Me.combinedAccountBalanceField
            End Get
            Set
                Me.combinedAccountBalanceField = value
                Me.RaisePropertyChanged("CombinedAccountBalance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property CombinedDebit() As String
            Get
                ' Val(CombinedDebit) returns 0 when the getter yields Nothing. After that
                ' conversion, a missing debit looks the same as a literal "0".
                Return Me.combinedDebitField
            End Get
            Set
                Me.combinedDebitField = value
                Me.RaisePropertyChanged("CombinedDebit")
            End Set
        End Property

        ''' <summary>
        ''' The four bands, DelinquentTrades1To30 through DelinquentTrades91Plus, are independent
        ''' strings. Nothing here makes them add up to any total.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property DelinquentTrades1To30() As String
            Get
                ' Worked example: bands of "2", "1", "0" and "3" are read in as four strings. A
                ' total of 6 exists only if a caller parses the four values and adds them.
                Return Me.delinquentTrades1To30Field
            End Get
            Set
                ' Each band's setter touches only its own field. A caller that replaces all four
                ' bands therefore raises four separate notices, one per name.
                Me.delinquentTrades1To30Field = value
                Me.RaisePropertyChanged("DelinquentTrades1To30")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property DelinquentTrades31To60() As String
            Get
                Return Me.delinquentTrades31To60Field
            End Get
            Set
                Me.delinquentTrades31To60Field = value
                ' Notifies under "DelinquentTrades31To60" only. A listener watching another band
                ' hears nothing when this one changes.
                Me.RaisePropertyChanged("DelinquentTrades31To60")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property DelinquentTrades61To90() As String
            Get
                ' Returns the 61To90 text. The class holds no total, so a caller who wants one
                ' must parse all four bands with Integer.TryParse and add them.
                Return Me.delinquentTrades61To90Field
            End Get
            Set
                Me.delinquentTrades61To90Field = value
                ' The name string is case-sensitive for listeners that compare it with
                ' String.Equals, even though Visual Basic code may refer to the property in any
                ' case.
                Me.RaisePropertyChanged("DelinquentTrades61To90")
            End Set
        End Property

        ''' <summary>
        ''' Order 11 closes the band group, and Order 12 belongs to EmployeesActual, so the bands
        ''' occupy positions 8 through 11.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>
        Public Property DelinquentTrades91Plus() As String
            Get
                Return Me.delinquentTrades91PlusField
            End Get
            Set
                Me.delinquentTrades91PlusField = value
                Me.RaisePropertyChanged("DelinquentTrades91Plus")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>
        Public Property EmployeesActual() As String
            Get
                ' CInt on Nothing gives 0, while CInt("") throws InvalidCastException. An absent
                ' element and an empty one therefore fail in different ways when converted.
                Return Me.employeesActualField
            End Get
            Set
                ' A call from code and a call from the serializer take the same path: store, then
                ' notify. No flag records where a value came from.
                Me.employeesActualField = value
                Me.RaisePropertyChanged("EmployeesActual")
            End Set
        End Property

        ''' <summary>
        ''' Score text kept verbatim. A received "085" stays "085" here and becomes 85 only once a
        ''' caller converts it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>
        Public Property IntelliscorePlus() As String
            Get
                Return Me.intelliscorePlusField
            End Get
            Set
                Me.intelliscorePlusField = value
                ' Notifies with "IntelliscorePlus". The string's capitalisation matches the
                ' declared property, which listeners that compare names exactly depend on.
                Me.RaisePropertyChanged("IntelliscorePlus")
            End Set
        End Property

        ''' <summary>
        ''' Counts are text, so comparing them as strings misorders them: "9" sorts after "10"
        ''' ordinally. Parse them first. Integer.Parse throws ArgumentNullException on Nothing and
        ''' FormatException on "".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>
        Public Property JudgmentCount() As String
            Get
                Return Me.judgmentCountField
            End Get
            Set
                ' The setter accepts text such as "-1" or "abc" as readily as "2". Any check for a
                ' valid count belongs to the code that reads the value.
                Me.judgmentCountField = value
                Me.RaisePropertyChanged("JudgmentCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>
        Public Property LienCount() As String
            Get
                ' Like JudgmentCount, this count is its own string. Adding liens and judgments
                ' needs both values parsed, and the caller must decide what Nothing means.
                Return Me.lienCountField
            End Get
            Set
                Me.lienCountField = value
                Me.RaisePropertyChanged("LienCount")
            End Set
        End Property

        ''' <summary>
        ''' Amounts are stored as received. Decimal.Parse without a culture uses the current
        ''' culture, so "1,234.50" reads as 1234.50 under en-US but fails or misreads under a
        ''' culture whose decimal separator is a comma. Passing CultureInfo.InvariantCulture avoids
        ''' that.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>
        Public Property MaximumBalance() As String
            Get
                Return Me.maximumBalanceField
            End Get
            Set
                ' The stored text keeps any currency symbols or group separators the element
                ' carried. Parsing must allow for whatever characters arrived.
                Me.maximumBalanceField = value
                Me.RaisePropertyChanged("MaximumBalance")
            End Set
        End Property

        ''' <summary>
        ''' The four MaximumBalanceDebit bands at Order 17 to 20 are separate. None is checked
        ''' against MaximumBalance at Order 16, and they need not be smaller than it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>
        Public Property MaximumBalanceDebit1To30() As String
            Get
                Return Me.maximumBalanceDebit1To30Field
            End Get
            Set
                Me.maximumBalanceDebit1To30Field = value
                Me.RaisePropertyChanged("MaximumBalanceDebit1To30")
            End Set
        End Property

        ''' <summary>
        ''' Like the 1To30 band, this stores text only. A band larger than MaximumBalance is kept
        ''' without complaint.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>
        Public Property MaximumBalanceDebit31To60() As String
            Get
                Return Me.maximumBalanceDebit31To60Field
            End Get
            Set
                Me.maximumBalanceDebit31To60Field = value
                Me.RaisePropertyChanged("MaximumBalanceDebit31To60")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>
        Public Property MaximumBalanceDebit61To90() As String
            Get
                Return Me.maximumBalanceDebit61To90Field
            End Get
            Set
                Me.maximumBalanceDebit61To90Field = value
                Me.RaisePropertyChanged("MaximumBalanceDebit61To90")
            End Set
        End Property

        ''' <summary>
        ''' Last of the MaximumBalanceDebit bands. Order 21 after it belongs to
        ''' NumberOfCombinedTrades.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>
        Public Property MaximumBalanceDebit91Plus() As String
            Get
                Return Me.maximumBalanceDebit91PlusField
            End Get
            Set
                Me.maximumBalanceDebit91PlusField = value
                Me.RaisePropertyChanged("MaximumBalanceDebit91Plus")
            End Set
        End Property

        ''' <summary>
        ''' Integer.TryParse accepts " 12 " with surrounding spaces and gives 12. It rejects
        ''' "1,200", because the default integer style has no thousands separator.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>
        Public Property NumberOfCombinedTrades() As String
            Get
                Return Me.numberOfCombinedTradesField
            End Get
            Set
                Me.numberOfCombinedTradesField = value
                Me.RaisePropertyChanged("NumberOfCombinedTrades")
            End Set
        End Property

        ''' <summary>
        ''' Separate from JudgmentCount and LienCount. Nothing here requires this count to equal or
        ''' exceed their sum.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>
        Public Property NumberOfDerogatoryLegalItems() As String
            Get
                Return Me.numberOfDerogatoryLegalItemsField
            End Get
            Set
                Me.numberOfDerogatoryLegalItemsField = value
                Me.RaisePropertyChanged("NumberOfDerogatoryLegalItems")
            End Set
        End Property

        ''' <summary>
        ''' No range or scale is enforced here. The text is whatever the response carried.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>
        Public Property ProbabilityOfBad() As String
            Get
                ' Double.TryParse accepts exponent forms such as "1E-2" and gives 0.01.
                ' Decimal.TryParse with its default Number style rejects them.
                Return Me.probabilityOfBadField
            End Get
            Set
                ' Storing "0.2" and storing "20" take the same path, because the setter never
                ' inspects the text.
                Me.probabilityOfBadField = value
                Me.RaisePropertyChanged("ProbabilityOfBad")
            End Set
        End Property

        ''' <summary>
        ''' The five quarter values are separate elements at Order 24 to 28. Nothing links them, and
        ''' any one of them can be Nothing while the others are set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>
        Public Property Quarter1AverageDebt() As String
            Get
                ' Worked example: quarters "100", "200", "300", "400" and "500" sum to 1500 once
                ' parsed, an average of 300. If one quarter is Nothing, the caller must choose the
                ' divisor, since this class fixes neither the sum nor the average.
                Return Me.quarter1AverageDebtField
            End Get
            Set
                Me.quarter1AverageDebtField = value
                Me.RaisePropertyChanged("Quarter1AverageDebt")
            End Set
        End Property

        ''' <summary>
        ''' Setting Quarter2AverageDebt raises only its own notice. A listener that shows all five
        ''' quarters must watch each name or react to any change.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>
        Public Property Quarter2AverageDebt() As String
            Get
                Return Me.quarter2AverageDebtField
            End Get
            Set
                Me.quarter2AverageDebtField = value
                Me.RaisePropertyChanged("Quarter2AverageDebt")
            End Set
        End Property

        ''' <summary>
        ''' Third-quarter text. Its Order of 26 falls between the second and fourth quarters, so the
        ''' output keeps the quarters in numeric sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>
        Public Property Quarter3AverageDebt() As String
            Get
                Return Me.quarter3AverageDebtField
            End Get
            Set
                Me.quarter3AverageDebtField = value
                Me.RaisePropertyChanged("Quarter3AverageDebt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>
        Public Property Quarter4AverageDebt() As String
            Get
                Return Me.quarter4AverageDebtField
            End Get
            Set
                Me.quarter4AverageDebtField = value
                Me.RaisePropertyChanged("Quarter4AverageDebt")
            End Set
        End Property

        ''' <summary>
        ''' Last quarter value, at Order 28. An incoming element whose name matches no property goes
        ''' to the serializer's UnknownElement event and is otherwise ignored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>
        Public Property Quarter5AverageDebt() As String
            Get
                Return Me.quarter5AverageDebtField
            End Get
            Set
                Me.quarter5AverageDebtField = value
                Me.RaisePropertyChanged("Quarter5AverageDebt")
            End Set
        End Property

        ''' <summary>
        ''' The lowercase "in" is part of the element name. Visual Basic ignores identifier case, so
        ''' code may write SumOfHighBalanceIn12MonthsOfAllTrades and still reach this property, but
        ''' the XML uses the declared spelling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>
        Public Property SumOfHighBalancein12MonthsOfAllTrades() As String
            Get
                Return Me.sumOfHighBalancein12MonthsOfAllTradesField
            End Get
            Set
                Me.sumOfHighBalancein12MonthsOfAllTradesField = value
                ' The notice uses the same lowercase "in" as the declaration. A listener that
                ' compares exactly against "SumOfHighBalanceIn12MonthsOfAllTrades" would miss it.
                Me.RaisePropertyChanged("SumOfHighBalancein12MonthsOfAllTrades")
            End Set
        End Property

        ''' <summary>
        ''' Inserting a new element just before this one would shift every Order from 30 through
        ''' 434, which is 405 properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>
        Public Property TotalActiveTrades() As String
            Get
                Return Me.totalActiveTradesField
            End Get
            Set
                Me.totalActiveTradesField = value
                Me.RaisePropertyChanged("TotalActiveTrades")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>
        Public Property TotalBadTrades() As String
            Get
                ' Nothing links this count to TotalGoodTrades. A record can hold "5" here and
                ' Nothing for the good count.
                Return Me.totalBadTradesField
            End Get
            Set
                Me.totalBadTradesField = value
                Me.RaisePropertyChanged("TotalBadTrades")
            End Set
        End Property

        ''' <summary>
        ''' One of several balance totals. It is written at position 32 whether or not
        ''' TotalBalanceTotalTrades, at 33, is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>
        Public Property TotalBalance() As String
            Get
                Return Me.totalBalanceField
            End Get
            Set
                Me.totalBalanceField = value
                Me.RaisePropertyChanged("TotalBalance")
            End Set
        End Property

        ''' <summary>
        ''' A second balance total, at Order 33. Its value is never compared with TotalBalance at
        ''' Order 32.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>
        Public Property TotalBalanceTotalTrades() As String
            Get
                Return Me.totalBalanceTotalTradesField
            End Get
            Set
                Me.totalBalanceTotalTradesField = value
                Me.RaisePropertyChanged("TotalBalanceTotalTrades")
            End Set
        End Property

        ''' <summary>
        ''' The class holds no list of trades, so this balance is stored as received and cannot be
        ''' recomputed here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=34)>
        Public Property TotalBalanceWorstStatusCurrent() As String
            Get
                Return Me.totalBalanceWorstStatusCurrentField
            End Get
            Set
                Me.totalBalanceWorstStatusCurrentField = value
                Me.RaisePropertyChanged("TotalBalanceWorstStatusCurrent")
            End Set
        End Property

        ''' <summary>
        ''' Another balance, separate from TotalBalance and CombinedAccountBalance. Each element
        ''' binds only to its own property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=35)>
        Public Property TotalCombinedBalance() As String
            Get
                Return Me.totalCombinedBalanceField
            End Get
            Set
                Me.totalCombinedBalanceField = value
                Me.RaisePropertyChanged("TotalCombinedBalance")
            End Set
        End Property

        ''' <summary>
        ''' The four GreaterThan thresholds at Order 36 to 39 are separate strings. A count for 30
        ''' that exceeds the count for 0 is stored without complaint.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=36)>
        Public Property TotalCombinedTradesDebitGreaterThan0() As String
            Get
                Return Me.totalCombinedTradesDebitGreaterThan0Field
            End Get
            Set
                Me.totalCombinedTradesDebitGreaterThan0Field = value
                Me.RaisePropertyChanged("TotalCombinedTradesDebitGreaterThan0")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=37)>
        Public Property TotalCombinedTradesDebitGreaterThan30() As String
            Get
                Return Me.totalCombinedTradesDebitGreaterThan30Field
            End Get
            Set
                Me.totalCombinedTradesDebitGreaterThan30Field = value
                Me.RaisePropertyChanged("TotalCombinedTradesDebitGreaterThan30")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=38)>
        Public Property TotalCombinedTradesDebitGreaterThan60() As String
            Get
                Return Me.totalCombinedTradesDebitGreaterThan60Field
            End Get
            Set
                Me.totalCombinedTradesDebitGreaterThan60Field = value
                Me.RaisePropertyChanged("TotalCombinedTradesDebitGreaterThan60")
            End Set
        End Property

        ''' <summary>
        ''' Last of the combined thresholds. Order 40 then begins the TotalDebit group.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=39)>
        Public Property TotalCombinedTradesDebitGreaterThan90() As String
            Get
                Return Me.totalCombinedTradesDebitGreaterThan90Field
            End Get
            Set
                Me.totalCombinedTradesDebitGreaterThan90Field = value
                Me.RaisePropertyChanged("TotalCombinedTradesDebitGreaterThan90")
            End Set
        End Property

        ''' <summary>
        ''' TotalDebit is stored on its own. It is not checked against TotalDebit1To30 through
        ''' TotalDebit91Plus at Order 41 to 44.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=40)>
        Public Property TotalDebit() As String
            Get
                Return Me.totalDebitField
            End Get
            Set
                ' Assigning a new total leaves the four band properties alone, so they keep their
                ' earlier text.
                Me.totalDebitField = value
                Me.RaisePropertyChanged("TotalDebit")
            End Set
        End Property

        ''' <summary>
        ''' First of the debit bands. Its Order of 41 follows TotalDebit, so the total is written
        ''' before its bands.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=41)>
        Public Property TotalDebit1To30() As String
            Get
                Return Me.totalDebit1To30Field
            End Get
            Set
                Me.totalDebit1To30Field = value
                Me.RaisePropertyChanged("TotalDebit1To30")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=42)>
        Public Property TotalDebit31To60() As String
            Get
                Return Me.totalDebit31To60Field
            End Get
            Set
                Me.totalDebit31To60Field = value
                Me.RaisePropertyChanged("TotalDebit31To60")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=43)>
        Public Property TotalDebit61To90() As String
            Get
                Return Me.totalDebit61To90Field
            End Get
            Set
                Me.totalDebit61To90Field = value
                Me.RaisePropertyChanged("TotalDebit61To90")
            End Set
        End Property

        ''' <summary>
        ''' The last debit band. Its text is independent of TotalDebit, so the sum of the bands can
        ''' differ from the total.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=44)>
        Public Property TotalDebit91Plus() As String
            Get
                Return Me.totalDebit91PlusField
            End Get
            Set
                Me.totalDebit91PlusField = value
                Me.RaisePropertyChanged("TotalDebit91Plus")
            End Set
        End Property

        ''' <summary>
        ''' Count text for derogatory comments. It is not compared with TotalBadTrades or any other
        ''' count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=45)>
        Public Property TotalDerogatoryComments() As String
            Get
                Return Me.totalDerogatoryCommentsField
            End Get
            Set
                Me.totalDerogatoryCommentsField = value
                Me.RaisePropertyChanged("TotalDerogatoryComments")
            End Set
        End Property

        ''' <summary>
        ''' The good, bad, indeterminant and masked trade counts are independent. A rule that
        ''' expects them to sum to TotalTrades must check that itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=46)>
        Public Property TotalGoodTrades() As String
            Get
                ' Worked example: good "4", bad "1", indeterminant "2" and TotalTrades "8" are all
                ' stored as given, even though 4 + 1 + 2 = 7.
                Return Me.totalGoodTradesField
            End Get
            Set
                Me.totalGoodTradesField = value
                Me.RaisePropertyChanged("TotalGoodTrades")
            End Set
        End Property

        ''' <summary>
        ''' High-credit total as text. The 12-month version at Order 48 is a separate element and
        ''' can be larger or smaller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=47)>
        Public Property TotalHighCreditBalance() As String
            Get
                Return Me.totalHighCreditBalanceField
            End Get
            Set
                Me.totalHighCreditBalanceField = value
                Me.RaisePropertyChanged("TotalHighCreditBalance")
            End Set
        End Property

        ''' <summary>
        ''' The lowercase "last" belongs to the element name. Visual Basic code may use any casing
        ''' for the property, but the element read and written is spelled exactly this way.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=48)>
        Public Property TotalHighCreditBalanceInlast12Months() As String
            Get
                Return Me.totalHighCreditBalanceInlast12MonthsField
            End Get
            Set
                Me.totalHighCreditBalanceInlast12MonthsField = value
                ' Raises with "TotalHighCreditBalanceInlast12Months", lowercase "last" included,
                ' matching the declaration character for character.
                Me.RaisePropertyChanged("TotalHighCreditBalanceInlast12Months")
            End Set
        End Property

        ''' <summary>
        ''' "Indeterminant" is the element spelling as it stands, and an element spelled any other
        ''' way would not bind here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=49)>
        Public Property TotalIndeterminantTrades() As String
            Get
                Return Me.totalIndeterminantTradesField
            End Get
            Set
                Me.totalIndeterminantTradesField = value
                Me.RaisePropertyChanged("TotalIndeterminantTrades")
            End Set
        End Property

        ''' <summary>
        ''' The 3, 6 and 9 month inquiry counts are stored as received, so a 3-month count larger
        ''' than the 6-month count is kept as it is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=50)>
        Public Property TotalInquiriesIn3Months() As String
            Get
                ' Worked example: "2" here, "5" in TotalinquiriesIn6Months and "4" in
                ' TotalinquiriesIn9Months are all stored, even though the 9-month count is below
                ' the 6-month one.
                Return Me.totalInquiriesIn3MonthsField
            End Get
            Set
                Me.totalInquiriesIn3MonthsField = value
                Me.RaisePropertyChanged("TotalInquiriesIn3Months")
            End Set
        End Property

        ''' <summary>
        ''' The lowercase "i" is part of the element name, and XML names are case-sensitive.
        ''' Spelling it as in TotalInquiriesIn3Months would leave this value unread.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=51)>
        Public Property TotalinquiriesIn6Months() As String
            Get
                ' Visual Basic is case-insensitive, so code written as TotalInquiriesIn6Months
                ' compiles and reaches this property. Only the element spelling depends on the
                ' lowercase letter.
                Return Me.totalinquiriesIn6MonthsField
            End Get
            Set
                Me.totalinquiriesIn6MonthsField = value
                ' The notice string keeps the lowercase "i". A listener that filters exactly on
                ' "TotalInquiriesIn6Months" would not match it.
                Me.RaisePropertyChanged("TotalinquiriesIn6Months")
            End Set
        End Property

        ''' <summary>
        ''' This name has the same lowercase "i" as TotalinquiriesIn6Months. Both the property name
        ''' and the PropertyChanged string must keep it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=52)>
        Public Property TotalinquiriesIn9Months() As String
            Get
                ' Returns the 9-month text. The three inquiry windows sit at Order 50, 51 and 52,
                ' so they appear together in the output.
                Return Me.totalinquiriesIn9MonthsField
            End Get
            Set
                Me.totalinquiriesIn9MonthsField = value
                Me.RaisePropertyChanged("TotalinquiriesIn9Months")
            End Set
        End Property

        ''' <summary>
        ''' Masked counts are their own elements. Nothing here adds them to or subtracts them from
        ''' the unmasked good and bad counts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=53)>
        Public Property TotalMaskedBadTrades() As String
            Get
                Return Me.totalMaskedBadTradesField
            End Get
            Set
                Me.totalMaskedBadTradesField = value
                Me.RaisePropertyChanged("TotalMaskedBadTrades")
            End Set
        End Property

        ''' <summary>
        ''' Masked good count. Order 54 places it right after the masked bad count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=54)>
        Public Property TotalMaskedGoodTrades() As String
            Get
                Return Me.totalMaskedGoodTradesField
            End Get
            Set
                Me.totalMaskedGoodTradesField = value
                Me.RaisePropertyChanged("TotalMaskedGoodTrades")
            End Set
        End Property

        ''' <summary>
        ''' TotalTrades at Order 55 is compared with nothing. The counts at Order 46 to 54 and from
        ''' 56 on are stored independently of it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=55)>
        Public Property TotalTrades() As String
            Get
                Return Me.totalTradesField
            End Get
            Set
                Me.totalTradesField = value
                Me.RaisePropertyChanged("TotalTrades")
            End Set
        End Property

        ''' <summary>
        ''' Continuous-trade count text, declared between TotalTrades and the debit thresholds. It
        ''' has no link to TtlBalContTrades later in the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=56)>
        Public Property TotalContinuousTrades() As String
            Get
                Return Me.totalContinuousTradesField
            End Get
            Set
                Me.totalContinuousTradesField = value
                Me.RaisePropertyChanged("TotalContinuousTrades")
            End Set
        End Property

        ''' <summary>
        ''' The four GreaterThan thresholds at Order 57 to 60 mirror the combined ones at 36 to 39.
        ''' They are separate elements with separate values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=57)>
        Public Property TotalTradesDebitGreaterThan0() As String
            Get
                Return Me.totalTradesDebitGreaterThan0Field
            End Get
            Set
                Me.totalTradesDebitGreaterThan0Field = value
                Me.RaisePropertyChanged("TotalTradesDebitGreaterThan0")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=58)>
        Public Property TotalTradesDebitGreaterThan30() As String
            Get
                Return Me.totalTradesDebitGreaterThan30Field
            End Get
            Set
                Me.totalTradesDebitGreaterThan30Field = value
                Me.RaisePropertyChanged("TotalTradesDebitGreaterThan30")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=59)>
        Public Property TotalTradesDebitGreaterThan60() As String
            Get
                Return Me.totalTradesDebitGreaterThan60Field
            End Get
            Set
                Me.totalTradesDebitGreaterThan60Field = value
                Me.RaisePropertyChanged("TotalTradesDebitGreaterThan60")
            End Set
        End Property

        ''' <summary>
        ''' Last of the trade thresholds. Nothing ensures it is no greater than
        ''' TotalTradesDebitGreaterThan60.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=60)>
        Public Property TotalTradesDebitGreaterThan90() As String
            Get
                Return Me.totalTradesDebitGreaterThan90Field
            End Get
            Set
                Me.totalTradesDebitGreaterThan90Field = value
                Me.RaisePropertyChanged("TotalTradesDebitGreaterThan90")
            End Set
        End Property

        ''' <summary>
        ''' A twelve-month count stored as received. It is not checked against TotalTrades.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=61)>
        Public Property TotalTradesReportedInLast12Months() As String
            Get
                Return Me.totalTradesReportedInLast12MonthsField
            End Get
            Set
                Me.totalTradesReportedInLast12MonthsField = value
                Me.RaisePropertyChanged("TotalTradesReportedInLast12Months")
            End Set
        End Property

        ''' <summary>
        ''' "UCC" is in capitals here, while TtlNumUnsatisfiedUccFilingsWithinLast24MoProfileDate
        ''' uses "Ucc". XML names are case-sensitive, so each element binds only to its own
        ''' spelling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=62)>
        Public Property TotalUCCFilingsDerogatoryCollateral() As String
            Get
                Return Me.totalUCCFilingsDerogatoryCollateralField
            End Get
            Set
                Me.totalUCCFilingsDerogatoryCollateralField = value
                Me.RaisePropertyChanged("TotalUCCFilingsDerogatoryCollateral")
            End Set
        End Property

        ''' <summary>
        ''' Count text for zero-balance trades, independent of any balance element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=63)>
        Public Property TotalZeroBalanceTrades() As String
            Get
                Return Me.totalZeroBalanceTradesField
            End Get
            Set
                Me.totalZeroBalanceTradesField = value
                Me.RaisePropertyChanged("TotalZeroBalanceTrades")
            End Set
        End Property

        ''' <summary>
        ''' This is kept as text, with no check against any code list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=64)>
        Public Property YearsInBusinessCd() As String
            Get
                ' Under the default Option Compare Binary, a test such as YearsInBusinessCd = "5"
                ' is exact, so " 5" with a leading space would not match.
                Return Me.yearsInBusinessCdField
            End Get
            Set
                Me.yearsInBusinessCdField = value
                Me.RaisePropertyChanged("YearsInBusinessCd")
            End Set
        End Property

        ''' <summary>
        ''' Order 65 follows YearsInBusinessCd at 64 and comes before TypeOfBusinessOwnership at 66.
        ''' Moving this property means renumbering its neighbours as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=65)>
        Public Property TotalTradesNet61PlusTerms() As String
            Get
                Return Me.totalTradesNet61PlusTermsField
            End Get
            Set
                Me.totalTradesNet61PlusTermsField = value
                Me.RaisePropertyChanged("TotalTradesNet61PlusTerms")
            End Set
        End Property

        ''' <summary>
        ''' Under the default Option Compare Binary, = compares text case-sensitively, so "abc" and
        ''' "ABC" held here are different values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=66)>
        Public Property TypeOfBusinessOwnership() As String
            Get
                Return Me.typeOfBusinessOwnershipField
            End Get
            Set
                Me.typeOfBusinessOwnershipField = value
                Me.RaisePropertyChanged("TypeOfBusinessOwnership")
            End Set
        End Property

        ''' <summary>
        ''' The class performs no calculation here. This text arrives ready in the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=67)>
        Public Property CalculatedScore() As String
            Get
                Return Me.calculatedScoreField
            End Get
            Set
                Me.calculatedScoreField = value
                Me.RaisePropertyChanged("CalculatedScore")
            End Set
        End Property

        ''' <summary>
        ''' Free text with no list of allowed values. This class maps it to nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=68)>
        Public Property LegalStructure() As String
            Get
                Return Me.legalStructureField
            End Get
            Set
                Me.legalStructureField = value
                Me.RaisePropertyChanged("LegalStructure")
            End Set
        End Property

        ''' <summary>
        ''' Percentile text with no range check, so "0", "150" or "-3" would all be stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=69)>
        Public Property NationalPercentile() As String
            Get
                Return Me.nationalPercentileField
            End Get
            Set
                Me.nationalPercentileField = value
                Me.RaisePropertyChanged("NationalPercentile")
            End Set
        End Property

        ''' <summary>
        ''' Count text, separate from InquiryCount at Order 204 and from the TotalInquiries counts
        ''' at 50 to 52.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=70)>
        Public Property NumberOfRegularInquiries() As String
            Get
                Return Me.numberOfRegularInquiriesField
            End Get
            Set
                Me.numberOfRegularInquiriesField = value
                Me.RaisePropertyChanged("NumberOfRegularInquiries")
            End Set
        End Property

        ''' <summary>
        ''' Indicators are text, not Boolean. Boolean.Parse accepts only "True" or "False", so a
        ''' value such as "Y" or "1" throws FormatException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=71)>
        Public Property OwnsFacilityIndicator() As String
            Get
                ' In Visual Basic, CBool("1") gives True and CBool("0") gives False, but
                ' CBool("Y") throws InvalidCastException. The conversion chosen decides which
                ' indicator texts succeed.
                Return Me.ownsFacilityIndicatorField
            End Get
            Set
                Me.ownsFacilityIndicatorField = value
                Me.RaisePropertyChanged("OwnsFacilityIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Class text kept as received. This type knows no ordering between class values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=72)>
        Public Property ScoreClass() As String
            Get
                Return Me.scoreClassField
            End Get
            Set
                Me.scoreClassField = value
                Me.RaisePropertyChanged("ScoreClass")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the scalars, this maps to a wrapper element, ScoreCommentaryCodes, that holds one
        ''' ScoreCommentaryCode child per entry. Order 73 places the wrapper. A Nothing array writes
        ''' no wrapper and an empty array writes an empty wrapper. With IsNullable false, Nothing
        ''' entries are skipped rather than written as nil elements. On read, a missing wrapper
        ''' leaves Nothing and an empty wrapper gives an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=73),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ScoreCommentaryCode", IsNullable:=false)>  _
        Public Property ScoreCommentaryCodes() As String()
            Get
                ' This returns the stored array itself. Setting an entry through it changes this
                ' record without any PropertyChanged notice.
                Return Me.scoreCommentaryCodesField
            End Get
            Set
                ' The reference is stored as given. Arrays are reference types, so later changes
                ' to the caller's array show up here.
                Me.scoreCommentaryCodesField = value
                ' This is raised only when the whole array is replaced, never for changes to its
                ' entries.
                Me.RaisePropertyChanged("ScoreCommentaryCodes")
            End Set
        End Property

        ''' <summary>
        ''' Order 74 follows the ScoreCommentaryCodes wrapper at 73, so this element is written
        ''' after every ScoreCommentaryCode child.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=74)>
        Public Property NumberOfSlowNegativeExperiences() As String
            Get
                Return Me.numberOfSlowNegativeExperiencesField
            End Get
            Set
                Me.numberOfSlowNegativeExperiencesField = value
                Me.RaisePropertyChanged("NumberOfSlowNegativeExperiences")
            End Set
        End Property

        ''' <summary>
        ''' This is text like OwnsFacilityIndicator, so the same Boolean.Parse limit applies.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=75)>
        Public Property UsesResidenceIndicator() As String
            Get
                ' Testing UsesResidenceIndicator Is Nothing finds only a missing element.
                ' String.IsNullOrEmpty also catches an empty one.
                Return Me.usesResidenceIndicatorField
            End Get
            Set
                Me.usesResidenceIndicatorField = value
                Me.RaisePropertyChanged("UsesResidenceIndicator")
            End Set
        End Property

        ''' <summary>
        ''' This is kept as text, with no year range checked.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=76)>
        Public Property CurrentControlYear() As String
            Get
                ' Integer.TryParse reads plain digits as a number but rejects text with a decimal
                ' point or letters. Any leading zeros are dropped by the conversion.
                Return Me.currentControlYearField
            End Get
            Set
                Me.currentControlYearField = value
                Me.RaisePropertyChanged("CurrentControlYear")
            End Set
        End Property

        ''' <summary>
        ''' Code text. No table of business types is consulted, so an unknown code is stored like
        ''' any other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=77)>
        Public Property BusinessTypeCode() As String
            Get
                Return Me.businessTypeCodeField
            End Get
            Set
                Me.businessTypeCodeField = value
                Me.RaisePropertyChanged("BusinessTypeCode")
            End Set
        End Property

        ''' <summary>
        ''' Rating text as it stands in the element. No conversion or lookup is applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=78)>
        Public Property DnbCreditRating() As String
            Get
                Return Me.dnbCreditRatingField
            End Get
            Set
                Me.dnbCreditRatingField = value
                Me.RaisePropertyChanged("DnbCreditRating")
            End Set
        End Property

        ''' <summary>
        ''' Score text. CInt would round "79.5" to 80 under round-half-to-even, because 80 is the
        ''' even neighbour.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=79)>
        Public Property PaydexScoreFirm() As String
            Get
                Return Me.paydexScoreFirmField
            End Get
            Set
                Me.paydexScoreFirmField = value
                Me.RaisePropertyChanged("PaydexScoreFirm")
            End Set
        End Property

        ''' <summary>
        ''' Separate from NumberOfDerogatoryLegalItems at Order 22 and TtlNumLegalFilings at 121.
        ''' The three legal counts are never reconciled.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=80)>
        Public Property NumOfLegalItemsReported() As String
            Get
                Return Me.numOfLegalItemsReportedField
            End Get
            Set
                Me.numOfLegalItemsReportedField = value
                Me.RaisePropertyChanged("NumOfLegalItemsReported")
            End Set
        End Property

        ''' <summary>
        ''' Balance text. A median cannot be rechecked here, because no individual balances are
        ''' kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=81)>
        Public Property MedianCreditBal() As String
            Get
                Return Me.medianCreditBalField
            End Get
            Set
                Me.medianCreditBalField = value
                Me.RaisePropertyChanged("MedianCreditBal")
            End Set
        End Property

        ''' <summary>
        ''' Credit amount text, independent of TotalHighCreditBalance at Order 47.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=82)>
        Public Property RecentHighCredit() As String
            Get
                Return Me.recentHighCreditField
            End Get
            Set
                Me.recentHighCreditField = value
                Me.RaisePropertyChanged("RecentHighCredit")
            End Set
        End Property

        ''' <summary>
        ''' Years as text. Comparing it with YearsInBusinessCd is a string comparison unless both
        ''' are parsed first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=83)>
        Public Property YearsInFile() As String
            Get
                Return Me.yearsInFileField
            End Get
            Set
                Me.yearsInFileField = value
                Me.RaisePropertyChanged("YearsInFile")
            End Set
        End Property

        ''' <summary>
        ''' Codes stay as text so leading zeros survive. Converting to a number would turn "0123"
        ''' into 123.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=84)>
        Public Property SecondSicCode() As String
            Get
                Return Me.secondSicCodeField
            End Get
            Set
                ' Assigning Nothing here drops this element from the output, while the later code
                ' elements that hold text are still written.
                Me.secondSicCodeField = value
                Me.RaisePropertyChanged("SecondSicCode")
            End Set
        End Property

        ''' <summary>
        ''' Each code property binds by its own ordinal name, so a value for the third code never
        ''' lands in SecondSicCode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=85)>
        Public Property ThirdSicCode() As String
            Get
                Return Me.thirdSicCodeField
            End Get
            Set
                Me.thirdSicCodeField = value
                Me.RaisePropertyChanged("ThirdSicCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=86)>
        Public Property FourthSicCode() As String
            Get
                Return Me.fourthSicCodeField
            End Get
            Set
                Me.fourthSicCodeField = value
                Me.RaisePropertyChanged("FourthSicCode")
            End Set
        End Property

        ''' <summary>
        ''' Fifth code text, at Order 87. The codes fill Order 84 to 88 in ordinal sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=87)>
        Public Property FifthSicCode() As String
            Get
                Return Me.fifthSicCodeField
            End Get
            Set
                Me.fifthSicCodeField = value
                Me.RaisePropertyChanged("FifthSicCode")
            End Set
        End Property

        ''' <summary>
        ''' Last of the first code family. Order 89 begins the other family with ThirdNaicsCode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=88)>
        Public Property SixthSicCode() As String
            Get
                Return Me.sixthSicCodeField
            End Get
            Set
                Me.sixthSicCodeField = value
                Me.RaisePropertyChanged("SixthSicCode")
            End Set
        End Property

        ''' <summary>
        ''' Code text that is never converted, so leading zeros survive as they do in the other code
        ''' properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=89)>
        Public Property ThirdNaicsCode() As String
            Get
                Return Me.thirdNaicsCodeField
            End Get
            Set
                Me.thirdNaicsCodeField = value
                Me.RaisePropertyChanged("ThirdNaicsCode")
            End Set
        End Property

        ''' <summary>
        ''' Its Order of 90 comes just before DbaName at 91, and the two code families end here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=90)>
        Public Property FourthNaicsCode() As String
            Get
                Return Me.fourthNaicsCodeField
            End Get
            Set
                Me.fourthNaicsCodeField = value
                Me.RaisePropertyChanged("FourthNaicsCode")
            End Set
        End Property

        ''' <summary>
        ''' This free text is stored unchanged, including any surrounding whitespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=91)>
        Public Property DbaName() As String
            Get
                ' Text set by code goes out as given. The serializer escapes characters such as <
                ' or & when writing and restores them when reading back.
                Return Me.dbaNameField
            End Get
            Set
                Me.dbaNameField = value
                Me.RaisePropertyChanged("DbaName")
            End Set
        End Property

        ''' <summary>
        ''' This is not checked as a URI here. It may be empty, relative or Nothing, so parse it
        ''' with Uri.TryCreate before use.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=92)>
        Public Property Url() As String
            Get
                ' An empty element yields "". Uri.TryCreate with UriKind.Absolute returns False
                ' for that, as it does for a relative path.
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property

        ''' <summary>
        ''' Location code text as received. No lookup or length rule is applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=93)>
        Public Property LocationCode() As String
            Get
                Return Me.locationCodeField
            End Get
            Set
                Me.locationCodeField = value
                Me.RaisePropertyChanged("LocationCode")
            End Set
        End Property

        ''' <summary>
        ''' This is held as text, so no date format is checked. DateTime.Parse without a culture
        ''' takes day and month order from the current culture, so the same text can give different
        ''' dates on differently configured machines.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=94)>
        Public Property RecentDerogatoryFiledDate() As String
            Get
                ' An empty element gives "", which DateTime.TryParse rejects, so a blank or
                ' missing date must be handled before parsing.
                Return Me.recentDerogatoryFiledDateField
            End Get
            Set
                Me.recentDerogatoryFiledDateField = value
                Me.RaisePropertyChanged("RecentDerogatoryFiledDate")
            End Set
        End Property

        ''' <summary>
        ''' Score text, not linked to BusinessFailureRiskCategory at Order 96, so the two may
        ''' disagree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=95)>
        Public Property FinancialStabilityRiskScore() As String
            Get
                Return Me.financialStabilityRiskScoreField
            End Get
            Set
                Me.financialStabilityRiskScoreField = value
                Me.RaisePropertyChanged("FinancialStabilityRiskScore")
            End Set
        End Property

        ''' <summary>
        ''' Category text. This is the last member before the abbreviated-name section that starts
        ''' at Order 97.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=96)>
        Public Property BusinessFailureRiskCategory() As String
            Get
                Return Me.businessFailureRiskCategoryField
            End Get
            Set
                Me.businessFailureRiskCategoryField = value
                Me.RaisePropertyChanged("BusinessFailureRiskCategory")
            End Set
        End Property

        ''' <summary>
        ''' From here on, property names carry their own abbreviations and are the element names.
        ''' Keep each one exactly as written, since the same string appears in the element mapping
        ''' and in the RaisePropertyChanged call.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=97)>
        Public Property TtlBalAgedTrades() As String
            Get
                ' Aged-trade balance total. The four delinquency balances at Order 98 to 101 are
                ' not summed into it.
                Return Me.ttlBalAgedTradesField
            End Get
            Set
                Me.ttlBalAgedTradesField = value
                ' The notice names "TtlBalAgedTrades" exactly, and each later abbreviated property
                ' likewise passes its own declared name.
                Me.RaisePropertyChanged("TtlBalAgedTrades")
            End Set
        End Property

        ''' <summary>
        ''' The digits in this name are literal element text. The serializer matches
        ''' "TtlBalAgedTrades130DaysDel" exactly and nothing else.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=98)>
        Public Property TtlBalAgedTrades130DaysDel() As String
            Get
                Return Me.ttlBalAgedTrades130DaysDelField
            End Get
            Set
                Me.ttlBalAgedTrades130DaysDelField = value
                Me.RaisePropertyChanged("TtlBalAgedTrades130DaysDel")
            End Set
        End Property

        ''' <summary>
        ''' Separate from TtlBalAgedTradesWorstDel3160Days at Order 108. The two names differ, and
        ''' so do their elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=99)>
        Public Property TtlBalAgedTrades3160DaysDel() As String
            Get
                Return Me.ttlBalAgedTrades3160DaysDelField
            End Get
            Set
                Me.ttlBalAgedTrades3160DaysDelField = value
                Me.RaisePropertyChanged("TtlBalAgedTrades3160DaysDel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=100)>
        Public Property TtlBalAgedTrades6190DaysDel() As String
            Get
                Return Me.ttlBalAgedTrades6190DaysDelField
            End Get
            Set
                Me.ttlBalAgedTrades6190DaysDelField = value
                Me.RaisePropertyChanged("TtlBalAgedTrades6190DaysDel")
            End Set
        End Property

        ''' <summary>
        ''' The suffix here is "91PlusDaysDel", while the worst-delinquency names use
        ''' "Greater90Days". Each spelling binds only its own element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=101)>
        Public Property TtlBalAgedTrades91PlusDaysDel() As String
            Get
                Return Me.ttlBalAgedTrades91PlusDaysDelField
            End Get
            Set
                Me.ttlBalAgedTrades91PlusDaysDelField = value
                Me.RaisePropertyChanged("TtlBalAgedTrades91PlusDaysDel")
            End Set
        End Property

        ''' <summary>
        ''' Balance text for one aged-trade bucket. The two debt values after it are separate
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=102)>
        Public Property TtlBalAgedTradesNoReportedInfoIn4Mo() As String
            Get
                Return Me.ttlBalAgedTradesNoReportedInfoIn4MoField
            End Get
            Set
                Me.ttlBalAgedTradesNoReportedInfoIn4MoField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesNoReportedInfoIn4Mo")
            End Set
        End Property

        ''' <summary>
        ''' "Wavg" is kept as written in the element name. The value arrives already computed, and
        ''' none of its inputs are stored here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=103)>
        Public Property WavgDbtAgedTradesNoReportedInfoIn4Mo() As String
            Get
                Return Me.wavgDbtAgedTradesNoReportedInfoIn4MoField
            End Get
            Set
                Me.wavgDbtAgedTradesNoReportedInfoIn4MoField = value
                Me.RaisePropertyChanged("WavgDbtAgedTradesNoReportedInfoIn4Mo")
            End Set
        End Property

        ''' <summary>
        ''' "Mx" is part of the element name as written. The value arrives ready and is not compared
        ''' with WavgDbtAgedTradesNoReportedInfoIn4Mo.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=104)>
        Public Property MxDbtAgedTradesNoReportedInfoIn4Mo() As String
            Get
                Return Me.mxDbtAgedTradesNoReportedInfoIn4MoField
            End Get
            Set
                Me.mxDbtAgedTradesNoReportedInfoIn4MoField = value
                Me.RaisePropertyChanged("MxDbtAgedTradesNoReportedInfoIn4Mo")
            End Set
        End Property

        ''' <summary>
        ''' Current-status balance text, separate from TtlBalAgedTradesWorstDelCurrent and
        ''' TtlBalAgedTradesWorstStatusCurrent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=105)>
        Public Property TtlBalAgedTradesCurrent() As String
            Get
                Return Me.ttlBalAgedTradesCurrentField
            End Get
            Set
                Me.ttlBalAgedTradesCurrentField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesCurrent")
            End Set
        End Property

        ''' <summary>
        ''' First of five WorstDel balances at Order 106 to 110. The WorstStatus balances at 111 to
        ''' 116 are separate elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=106)>
        Public Property TtlBalAgedTradesWorstDelCurrent() As String
            Get
                Return Me.ttlBalAgedTradesWorstDelCurrentField
            End Get
            Set
                Me.ttlBalAgedTradesWorstDelCurrentField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstDelCurrent")
            End Set
        End Property

        ''' <summary>
        ''' "130" is literal text in the element name. Nothing here converts the name or treats its
        ''' digits as a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=107)>
        Public Property TtlBalAgedTradesWorstDel130Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstDel130DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstDel130DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstDel130Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=108)>
        Public Property TtlBalAgedTradesWorstDel3160Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstDel3160DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstDel3160DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstDel3160Days")
            End Set
        End Property

        ''' <summary>
        ''' Another balance bucket stored as text. No total across buckets is kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=109)>
        Public Property TtlBalAgedTradesWorstDel6190Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstDel6190DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstDel6190DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstDel6190Days")
            End Set
        End Property

        ''' <summary>
        ''' Uses "Greater90Days" rather than "91Plus". Both spellings appear in this class as
        ''' different elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=110)>
        Public Property TtlBalAgedTradesWorstDelGreater90Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstDelGreater90DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstDelGreater90DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstDelGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' First of six WorstStatus balances, one more than the WorstDel group because of the
        ''' DerogComment bucket at Order 112.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=111)>
        Public Property TtlBalAgedTradesWorstStatusCurrent() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatusCurrentField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatusCurrentField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatusCurrent")
            End Set
        End Property

        ''' <summary>
        ''' The DerogComment bucket sits between Current and the day ranges, and its Order of 112
        ''' fixes that place in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=112)>
        Public Property TtlBalAgedTradesWorstStatusDerogComment() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatusDerogCommentField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatusDerogCommentField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatusDerogComment")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=113)>
        Public Property TtlBalAgedTradesWorstStatus130Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatus130DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatus130DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatus130Days")
            End Set
        End Property

        ''' <summary>
        ''' The day-range text in the name is literal, so the element must read
        ''' "TtlBalAgedTradesWorstStatus3160Days" exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=114)>
        Public Property TtlBalAgedTradesWorstStatus3160Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatus3160DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatus3160DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatus3160Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=115)>
        Public Property TtlBalAgedTradesWorstStatus6190Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatus6190DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatus6190DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatus6190Days")
            End Set
        End Property

        ''' <summary>
        ''' Last WorstStatus balance. Order 117 after it holds the highest-balance value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=116)>
        Public Property TtlBalAgedTradesWorstStatusGreater90Days() As String
            Get
                Return Me.ttlBalAgedTradesWorstStatusGreater90DaysField
            End Get
            Set
                Me.ttlBalAgedTradesWorstStatusGreater90DaysField = value
                Me.RaisePropertyChanged("TtlBalAgedTradesWorstStatusGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' Highest balance over twelve months, kept as text. The percentage at Order 118 is not
        ''' computed from it here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=117)>
        Public Property TtlHighestBalAgedTrades12Mo() As String
            Get
                Return Me.ttlHighestBalAgedTrades12MoField
            End Get
            Set
                Me.ttlHighestBalAgedTrades12MoField = value
                Me.RaisePropertyChanged("TtlHighestBalAgedTrades12Mo")
            End Set
        End Property

        ''' <summary>
        ''' The spelling of this name is the element name. Renaming the property changes the element
        ''' that is read and written, and the PropertyChanged string must change with it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=118)>
        Public Property PctTtlTradeBalToTtlHighestBlancePast12MoAged() As String
            Get
                ' Worked example: a percentage element carrying "45" is stored as "45". This class
                ' does not fix whether that means 45 percent or 0.45.
                Return Me.pctTtlTradeBalToTtlHighestBlancePast12MoAgedField
            End Get
            Set
                Me.pctTtlTradeBalToTtlHighestBlancePast12MoAgedField = value
                Me.RaisePropertyChanged("PctTtlTradeBalToTtlHighestBlancePast12MoAged")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text. Nothing here divides the aged balance by the total balance, so the text
        ''' may not equal that ratio.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=119)>
        Public Property PctTtlAgedTradesBalToTtlBal() As String
            Get
                Return Me.pctTtlAgedTradesBalToTtlBalField
            End Get
            Set
                Me.pctTtlAgedTradesBalToTtlBalField = value
                Me.RaisePropertyChanged("PctTtlAgedTradesBalToTtlBal")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text kept as received. No count fields are used to rederive it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=120)>
        Public Property PctTtlAgedTradesToTtlNumTrades() As String
            Get
                Return Me.pctTtlAgedTradesToTtlNumTradesField
            End Get
            Set
                Me.pctTtlAgedTradesToTtlNumTradesField = value
                Me.RaisePropertyChanged("PctTtlAgedTradesToTtlNumTrades")
            End Set
        End Property

        ''' <summary>
        ''' Legal filing count with no window. The 6- and 12-month counts after it are separate and
        ''' are not checked against it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=121)>
        Public Property TtlNumLegalFilings() As String
            Get
                Return Me.ttlNumLegalFilingsField
            End Get
            Set
                Me.ttlNumLegalFilingsField = value
                Me.RaisePropertyChanged("TtlNumLegalFilings")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=122)>
        Public Property TtlNumLegalFilingsLast6Mo() As String
            Get
                Return Me.ttlNumLegalFilingsLast6MoField
            End Get
            Set
                Me.ttlNumLegalFilingsLast6MoField = value
                Me.RaisePropertyChanged("TtlNumLegalFilingsLast6Mo")
            End Set
        End Property

        ''' <summary>
        ''' Worked example: "3" here, "5" in TtlNumLegalFilings and "4" in the 6-month count are
        ''' stored as they are, even though 4 exceeds 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=123)>
        Public Property TtlNumLegalFilingsLast12Mo() As String
            Get
                Return Me.ttlNumLegalFilingsLast12MoField
            End Get
            Set
                Me.ttlNumLegalFilingsLast12MoField = value
                Me.RaisePropertyChanged("TtlNumLegalFilingsLast12Mo")
            End Set
        End Property

        ''' <summary>
        ''' The "Prt" prefix, unlike the "Pct" names around it, is the element name as it stands, so
        ''' keep it as written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=124)>
        Public Property PrtTtlBalNewTradesToTtlTradeBal() As String
            Get
                ' Visual Basic ignores case, so code can write prtTtlBalNewTradesToTtlTradeBal and
                ' reach this property. Changing "Prt" to "Pct", though, would name a different
                ' element.
                Return Me.prtTtlBalNewTradesToTtlTradeBalField
            End Get
            Set
                Me.prtTtlBalNewTradesToTtlTradeBalField = value
                Me.RaisePropertyChanged("PrtTtlBalNewTradesToTtlTradeBal")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text. No new-trade counts are stored from which it could be recomputed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=125)>
        Public Property PctTtlNumNewTradesToTtlNumTrades() As String
            Get
                Return Me.pctTtlNumNewTradesToTtlNumTradesField
            End Get
            Set
                Me.pctTtlNumNewTradesToTtlNumTradesField = value
                Me.RaisePropertyChanged("PctTtlNumNewTradesToTtlNumTrades")
            End Set
        End Property

        ''' <summary>
        ''' Count text for bank loan relationships. Integer.TryParse returns False for Nothing, ""
        ''' and "1.0" alike.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=126)>
        Public Property TtlNumBankLoanRelationships() As String
            Get
                Return Me.ttlNumBankLoanRelationshipsField
            End Get
            Set
                Me.ttlNumBankLoanRelationshipsField = value
                Me.RaisePropertyChanged("TtlNumBankLoanRelationships")
            End Set
        End Property

        ''' <summary>
        ''' First of the five WorstDel trade counts at Order 127 to 131. The matching balances at
        ''' 138 to 142 are separate elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=127)>
        Public Property TtlNumTradesWorstDelCurrent() As String
            Get
                Return Me.ttlNumTradesWorstDelCurrentField
            End Get
            Set
                Me.ttlNumTradesWorstDelCurrentField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstDelCurrent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=128)>
        Public Property TtlNumTradesWorstDel130Days() As String
            Get
                Return Me.ttlNumTradesWorstDel130DaysField
            End Get
            Set
                Me.ttlNumTradesWorstDel130DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstDel130Days")
            End Set
        End Property

        ''' <summary>
        ''' Count text for one day bucket. The digits in the name are literal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=129)>
        Public Property TtlNumTradesWorstDel3160Days() As String
            Get
                Return Me.ttlNumTradesWorstDel3160DaysField
            End Get
            Set
                Me.ttlNumTradesWorstDel3160DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstDel3160Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=130)>
        Public Property TtlNumTradesWorstDel6190Days() As String
            Get
                Return Me.ttlNumTradesWorstDel6190DaysField
            End Get
            Set
                Me.ttlNumTradesWorstDel6190DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstDel6190Days")
            End Set
        End Property

        ''' <summary>
        ''' Last WorstDel count. Its Greater90 spelling differs from the 91Plus names used
        ''' elsewhere.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=131)>
        Public Property TtlNumTradesWorstDelGreater90Days() As String
            Get
                Return Me.ttlNumTradesWorstDelGreater90DaysField
            End Get
            Set
                Me.ttlNumTradesWorstDelGreater90DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstDelGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' Six WorstStatus counts run from Order 132 to 137, mirroring the six WorstStatus balances
        ''' at 143 to 148.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=132)>
        Public Property TtlNumTradesWorstStatusCurrent() As String
            Get
                Return Me.ttlNumTradesWorstStatusCurrentField
            End Get
            Set
                Me.ttlNumTradesWorstStatusCurrentField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatusCurrent")
            End Set
        End Property

        ''' <summary>
        ''' Count of trades in the DerogComment bucket. It is not checked against
        ''' TotalDerogatoryComments at Order 45.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=133)>
        Public Property TtlNumTradesWorstStatusDerogComment() As String
            Get
                Return Me.ttlNumTradesWorstStatusDerogCommentField
            End Get
            Set
                Me.ttlNumTradesWorstStatusDerogCommentField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatusDerogComment")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=134)>
        Public Property TtlNumTradesWorstStatus130Days() As String
            Get
                Return Me.ttlNumTradesWorstStatus130DaysField
            End Get
            Set
                Me.ttlNumTradesWorstStatus130DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatus130Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=135)>
        Public Property TtlNumTradesWorstStatus3160Days() As String
            Get
                Return Me.ttlNumTradesWorstStatus3160DaysField
            End Get
            Set
                Me.ttlNumTradesWorstStatus3160DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatus3160Days")
            End Set
        End Property

        ''' <summary>
        ''' Count text for one day bucket, stored with no comparison to the matching balance at
        ''' Order 147.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=136)>
        Public Property TtlNumTradesWorstStatus6190Days() As String
            Get
                Return Me.ttlNumTradesWorstStatus6190DaysField
            End Get
            Set
                Me.ttlNumTradesWorstStatus6190DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatus6190Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=137)>
        Public Property TtlNumTradesWorstStatusGreater90Days() As String
            Get
                Return Me.ttlNumTradesWorstStatusGreater90DaysField
            End Get
            Set
                Me.ttlNumTradesWorstStatusGreater90DaysField = value
                Me.RaisePropertyChanged("TtlNumTradesWorstStatusGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' First of the WorstDel trade balances. Its count partner is TtlNumTradesWorstDelCurrent
        ''' at Order 127, but nothing links the two.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=138)>
        Public Property TtlBalTradesWorstDelCurrent() As String
            Get
                Return Me.ttlBalTradesWorstDelCurrentField
            End Get
            Set
                Me.ttlBalTradesWorstDelCurrentField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstDelCurrent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=139)>
        Public Property TtlBalTradesWorstDel130Days() As String
            Get
                Return Me.ttlBalTradesWorstDel130DaysField
            End Get
            Set
                Me.ttlBalTradesWorstDel130DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstDel130Days")
            End Set
        End Property

        ''' <summary>
        ''' Balance text. It must be parsed, for example with Decimal.TryParse, before it can be
        ''' added to any other bucket.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=140)>
        Public Property TtlBalTradesWorstDel3160Days() As String
            Get
                Return Me.ttlBalTradesWorstDel3160DaysField
            End Get
            Set
                Me.ttlBalTradesWorstDel3160DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstDel3160Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=141)>
        Public Property TtlBalTradesWorstDel6190Days() As String
            Get
                Return Me.ttlBalTradesWorstDel6190DaysField
            End Get
            Set
                Me.ttlBalTradesWorstDel6190DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstDel6190Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=142)>
        Public Property TtlBalTradesWorstDelGreater90Days() As String
            Get
                Return Me.ttlBalTradesWorstDelGreater90DaysField
            End Get
            Set
                Me.ttlBalTradesWorstDelGreater90DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstDelGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' First WorstStatus trade balance. These TtlBalTrades names differ from the
        ''' TtlBalAgedTrades names at Order 111 to 116 only by "Aged".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=143)>
        Public Property TtlBalTradesWorstStatusCurrent() As String
            Get
                Return Me.ttlBalTradesWorstStatusCurrentField
            End Get
            Set
                Me.ttlBalTradesWorstStatusCurrentField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatusCurrent")
            End Set
        End Property

        ''' <summary>
        ''' The DerogComment balance, stored as text with no tie to the count at Order 133.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=144)>
        Public Property TtlBalTradesWorstStatusDerogComment() As String
            Get
                Return Me.ttlBalTradesWorstStatusDerogCommentField
            End Get
            Set
                Me.ttlBalTradesWorstStatusDerogCommentField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatusDerogComment")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=145)>
        Public Property TtlBalTradesWorstStatus130Days() As String
            Get
                Return Me.ttlBalTradesWorstStatus130DaysField
            End Get
            Set
                Me.ttlBalTradesWorstStatus130DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatus130Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=146)>
        Public Property TtlBalTradesWorstStatus3160Days() As String
            Get
                Return Me.ttlBalTradesWorstStatus3160DaysField
            End Get
            Set
                Me.ttlBalTradesWorstStatus3160DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatus3160Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=147)>
        Public Property TtlBalTradesWorstStatus6190Days() As String
            Get
                Return Me.ttlBalTradesWorstStatus6190DaysField
            End Get
            Set
                Me.ttlBalTradesWorstStatus6190DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatus6190Days")
            End Set
        End Property

        ''' <summary>
        ''' Last of the trade balance buckets, at Order 148. The percentage at 149 follows it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=148)>
        Public Property TtlBalTradesWorstStatusGreater90Days() As String
            Get
                Return Me.ttlBalTradesWorstStatusGreater90DaysField
            End Get
            Set
                Me.ttlBalTradesWorstStatusGreater90DaysField = value
                Me.RaisePropertyChanged("TtlBalTradesWorstStatusGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text, not computed from MaxBalOfAnyAcctPast12Mo or from any balance here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=149)>
        Public Property PctTtlTradesBalToTtlHighestBal12Mo() As String
            Get
                Return Me.pctTtlTradesBalToTtlHighestBal12MoField
            End Get
            Set
                Me.pctTtlTradesBalToTtlHighestBal12MoField = value
                Me.RaisePropertyChanged("PctTtlTradesBalToTtlHighestBal12Mo")
            End Set
        End Property

        ''' <summary>
        ''' Highest single-account balance, kept as text. It may be larger or smaller than any
        ''' total, and no check is made.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=150)>
        Public Property MaxBalOfAnyAcctPast12Mo() As String
            Get
                Return Me.maxBalOfAnyAcctPast12MoField
            End Get
            Set
                Me.maxBalOfAnyAcctPast12MoField = value
                Me.RaisePropertyChanged("MaxBalOfAnyAcctPast12Mo")
            End Set
        End Property

        ''' <summary>
        ''' Count text. This class holds no trade list, so it cannot verify the count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=151)>
        Public Property TtlNumTradesBalEqualOrGreaterThanHighestBal12Mo() As String
            Get
                Return Me.ttlNumTradesBalEqualOrGreaterThanHighestBal12MoField
            End Get
            Set
                Me.ttlNumTradesBalEqualOrGreaterThanHighestBal12MoField = value
                Me.RaisePropertyChanged("TtlNumTradesBalEqualOrGreaterThanHighestBal12Mo")
            End Set
        End Property

        ''' <summary>
        ''' Continuous-trade balance total. The status balances at Order 153 to 157 are not summed
        ''' into it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=152)>
        Public Property TtlBalContTrades() As String
            Get
                Return Me.ttlBalContTradesField
            End Get
            Set
                Me.ttlBalContTradesField = value
                Me.RaisePropertyChanged("TtlBalContTrades")
            End Set
        End Property

        ''' <summary>
        ''' Current balance text for continuous trades, separate from TtlBalAgedTradesCurrent at
        ''' Order 105.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=153)>
        Public Property TtlBalContTradesCurrent() As String
            Get
                Return Me.ttlBalContTradesCurrentField
            End Get
            Set
                Me.ttlBalContTradesCurrentField = value
                Me.RaisePropertyChanged("TtlBalContTradesCurrent")
            End Set
        End Property

        ''' <summary>
        ''' Uses "130DaysDel" like the aged-trade group. The prefixes keep each group's element
        ''' names distinct.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=154)>
        Public Property TtlBalContTrades130DaysDel() As String
            Get
                Return Me.ttlBalContTrades130DaysDelField
            End Get
            Set
                Me.ttlBalContTrades130DaysDelField = value
                Me.RaisePropertyChanged("TtlBalContTrades130DaysDel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=155)>
        Public Property TtlBalContTrades3160DaysDel() As String
            Get
                Return Me.ttlBalContTrades3160DaysDelField
            End Get
            Set
                Me.ttlBalContTrades3160DaysDelField = value
                Me.RaisePropertyChanged("TtlBalContTrades3160DaysDel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=156)>
        Public Property TtlBalContTrades6190DaysDel() As String
            Get
                Return Me.ttlBalContTrades6190DaysDelField
            End Get
            Set
                Me.ttlBalContTrades6190DaysDelField = value
                Me.RaisePropertyChanged("TtlBalContTrades6190DaysDel")
            End Set
        End Property

        ''' <summary>
        ''' Ends in "Greater90DaysDel", a form different from both "91PlusDaysDel" and
        ''' "WorstDelGreater90Days" used elsewhere.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=157)>
        Public Property TtlBalContTradesGreater90DaysDel() As String
            Get
                Return Me.ttlBalContTradesGreater90DaysDelField
            End Get
            Set
                Me.ttlBalContTradesGreater90DaysDelField = value
                Me.RaisePropertyChanged("TtlBalContTradesGreater90DaysDel")
            End Set
        End Property

        ''' <summary>
        ''' Five WorstDel continuous balances run from Order 158 to 162, followed by five counts at
        ''' 163 to 167.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=158)>
        Public Property TtlBalContTradesWorstDelCurrent() As String
            Get
                Return Me.ttlBalContTradesWorstDelCurrentField
            End Get
            Set
                Me.ttlBalContTradesWorstDelCurrentField = value
                Me.RaisePropertyChanged("TtlBalContTradesWorstDelCurrent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=159)>
        Public Property TtlBalContTradesWorstDel130Days() As String
            Get
                Return Me.ttlBalContTradesWorstDel130DaysField
            End Get
            Set
                Me.ttlBalContTradesWorstDel130DaysField = value
                Me.RaisePropertyChanged("TtlBalContTradesWorstDel130Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=160)>
        Public Property TtlBalContTradesWorstDel3160Days() As String
            Get
                Return Me.ttlBalContTradesWorstDel3160DaysField
            End Get
            Set
                Me.ttlBalContTradesWorstDel3160DaysField = value
                Me.RaisePropertyChanged("TtlBalContTradesWorstDel3160Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=161)>
        Public Property TtlBalContTradesWorstDel6190Days() As String
            Get
                Return Me.ttlBalContTradesWorstDel6190DaysField
            End Get
            Set
                Me.ttlBalContTradesWorstDel6190DaysField = value
                Me.RaisePropertyChanged("TtlBalContTradesWorstDel6190Days")
            End Set
        End Property

        ''' <summary>
        ''' Last WorstDel continuous balance. Its count partner sits at Order 167.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=162)>
        Public Property TtlBalContTradesWorstDelGreater90Days() As String
            Get
                Return Me.ttlBalContTradesWorstDelGreater90DaysField
            End Get
            Set
                Me.ttlBalContTradesWorstDelGreater90DaysField = value
                Me.RaisePropertyChanged("TtlBalContTradesWorstDelGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' First of five continuous-trade WorstDel counts, at Order 163 to 167. Each is its own
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=163)>
        Public Property TtlNumContTradesWorstDelCurrent() As String
            Get
                Return Me.ttlNumContTradesWorstDelCurrentField
            End Get
            Set
                Me.ttlNumContTradesWorstDelCurrentField = value
                Me.RaisePropertyChanged("TtlNumContTradesWorstDelCurrent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=164)>
        Public Property TtlNumContTradesWorstDel130Days() As String
            Get
                Return Me.ttlNumContTradesWorstDel130DaysField
            End Get
            Set
                Me.ttlNumContTradesWorstDel130DaysField = value
                Me.RaisePropertyChanged("TtlNumContTradesWorstDel130Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=165)>
        Public Property TtlNumContTradesWorstDel3160Days() As String
            Get
                Return Me.ttlNumContTradesWorstDel3160DaysField
            End Get
            Set
                Me.ttlNumContTradesWorstDel3160DaysField = value
                Me.RaisePropertyChanged("TtlNumContTradesWorstDel3160Days")
            End Set
        End Property

        ''' <summary>
        ''' Count text. Integer.TryParse on " 3" accepts the leading space and gives 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=166)>
        Public Property TtlNumContTradesWorstDel6190Days() As String
            Get
                Return Me.ttlNumContTradesWorstDel6190DaysField
            End Get
            Set
                Me.ttlNumContTradesWorstDel6190DaysField = value
                Me.RaisePropertyChanged("TtlNumContTradesWorstDel6190Days")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=167)>
        Public Property TtlNumContTradesWorstDelGreater90Days() As String
            Get
                Return Me.ttlNumContTradesWorstDelGreater90DaysField
            End Get
            Set
                Me.ttlNumContTradesWorstDelGreater90DaysField = value
                Me.RaisePropertyChanged("TtlNumContTradesWorstDelGreater90Days")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text. It arrives computed, and the class holds none of its inputs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=168)>
        Public Property PctTtlContTradesBalToContTradesTtlHighestBal12Mo() As String
            Get
                Return Me.pctTtlContTradesBalToContTradesTtlHighestBal12MoField
            End Get
            Set
                Me.pctTtlContTradesBalToContTradesTtlHighestBal12MoField = value
                Me.RaisePropertyChanged("PctTtlContTradesBalToContTradesTtlHighestBal12Mo")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text. The "Pct" prefix is part of the element name, unlike the "Prt" prefix
        ''' at Order 124.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=169)>
        Public Property PctTtlBalContTradesTtlTradeBal() As String
            Get
                Return Me.pctTtlBalContTradesTtlTradeBalField
            End Get
            Set
                Me.pctTtlBalContTradesTtlTradeBalField = value
                Me.RaisePropertyChanged("PctTtlBalContTradesTtlTradeBal")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=170)>
        Public Property PctTtlNumContTradesTtlNumTrades() As String
            Get
                Return Me.pctTtlNumContTradesTtlNumTradesField
            End Get
            Set
                Me.pctTtlNumContTradesTtlNumTradesField = value
                Me.RaisePropertyChanged("PctTtlNumContTradesTtlNumTrades")
            End Set
        End Property

        ''' <summary>
        ''' "Dbt" is part of the element name as written. The value is kept as received text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=171)>
        Public Property DbtOfContTrades() As String
            Get
                Return Me.dbtOfContTradesField
            End Get
            Set
                Me.dbtOfContTradesField = value
                Me.RaisePropertyChanged("DbtOfContTrades")
            End Set
        End Property

        ''' <summary>
        ''' Separate from DbtOfContTrades. A current-month value larger than the overall one is
        ''' stored as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=172)>
        Public Property DbtOfContTradesCurrentMonth() As String
            Get
                Return Me.dbtOfContTradesCurrentMonthField
            End Get
            Set
                Me.dbtOfContTradesCurrentMonthField = value
                Me.RaisePropertyChanged("DbtOfContTradesCurrentMonth")
            End Set
        End Property

        ''' <summary>
        ''' Maximum debt text, not compared with DbtOfContTrades.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=173)>
        Public Property MaxDbtOfAnyContTrade() As String
            Get
                Return Me.maxDbtOfAnyContTradeField
            End Get
            Set
                Me.maxDbtOfAnyContTradeField = value
                Me.RaisePropertyChanged("MaxDbtOfAnyContTrade")
            End Set
        End Property

        ''' <summary>
        ''' Ratio text. Double.TryParse with CultureInfo.InvariantCulture reads "1.25" as 1.25, and
        ''' the class itself does no arithmetic on it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=174)>
        Public Property RatioTtlAcctBalToHighestAcctBalEverForContTrades6MoProfileDate() As String
            Get
                Return Me.ratioTtlAcctBalToHighestAcctBalEverForContTrades6MoProfileDateField
            End Get
            Set
                Me.ratioTtlAcctBalToHighestAcctBalEverForContTrades6MoProfileDateField = value
                Me.RaisePropertyChanged("RatioTtlAcctBalToHighestAcctBalEverForContTrades6MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Month-age text. Converting 14 with 14 \ 12 and 14 Mod 12 gives 1 year and 2 months, but
        ''' that arithmetic is left to callers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=175)>
        Public Property AgeInMoMostRecentBankruptcyFiling() As String
            Get
                Return Me.ageInMoMostRecentBankruptcyFilingField
            End Get
            Set
                Me.ageInMoMostRecentBankruptcyFilingField = value
                Me.RaisePropertyChanged("AgeInMoMostRecentBankruptcyFiling")
            End Set
        End Property

        ''' <summary>
        ''' Separate from the filing age at Order 175. The class does not choose the more recent of
        ''' the two.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=176)>
        Public Property AgeInMoMostRecentNonFiledBankruptcyAction() As String
            Get
                Return Me.ageInMoMostRecentNonFiledBankruptcyActionField
            End Get
            Set
                Me.ageInMoMostRecentNonFiledBankruptcyActionField = value
                Me.RaisePropertyChanged("AgeInMoMostRecentNonFiledBankruptcyAction")
            End Set
        End Property

        ''' <summary>
        ''' Count text over a twelve-month window, not checked against BankruptcyFiled at Order 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=177)>
        Public Property TtlNumBankruptciesFiledWithin12MoProfileDate() As String
            Get
                Return Me.ttlNumBankruptciesFiledWithin12MoProfileDateField
            End Get
            Set
                Me.ttlNumBankruptciesFiledWithin12MoProfileDateField = value
                Me.RaisePropertyChanged("TtlNumBankruptciesFiledWithin12MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Leasing count text. The leasing payment counts at Order 181 to 185 are separate and are
        ''' not summed into it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=178)>
        Public Property TtlNumLeasingTradesSlowPayOrDerogatoryCommentCodes() As String
            Get
                Return Me.ttlNumLeasingTradesSlowPayOrDerogatoryCommentCodesField
            End Get
            Set
                Me.ttlNumLeasingTradesSlowPayOrDerogatoryCommentCodesField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesSlowPayOrDerogatoryCommentCodes")
            End Set
        End Property

        ''' <summary>
        ''' Vehicle leasing count, independent of the other leasing counts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=179)>
        Public Property TtlNumVehicleLeasingTrades() As String
            Get
                Return Me.ttlNumVehicleLeasingTradesField
            End Get
            Set
                Me.ttlNumVehicleLeasingTradesField = value
                Me.RaisePropertyChanged("TtlNumVehicleLeasingTrades")
            End Set
        End Property

        ''' <summary>
        ''' "112Mo" is literal element text, and its digits are not interpreted here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=180)>
        Public Property TtlNumLeasingTradesTerm112Mo() As String
            Get
                Return Me.ttlNumLeasingTradesTerm112MoField
            End Get
            Set
                Me.ttlNumLeasingTradesTerm112MoField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesTerm112Mo")
            End Set
        End Property

        ''' <summary>
        ''' First of five payment counts at Order 181 to 185. Each stores its own text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=181)>
        Public Property TtlNumLeasingTradesPymtsOnTimeGreaterThanZeroDuringLeaseTerm() As String
            Get
                Return Me.ttlNumLeasingTradesPymtsOnTimeGreaterThanZeroDuringLeaseTermField
            End Get
            Set
                Me.ttlNumLeasingTradesPymtsOnTimeGreaterThanZeroDuringLeaseTermField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesPymtsOnTimeGreaterThanZeroDuringLeaseTerm")
            End Set
        End Property

        ''' <summary>
        ''' The day-range digits in the name are literal, so the element must read exactly
        ''' "TtlNumLeasingTradesPymts130DaysLateDuringLeaseTerm".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=182)>
        Public Property TtlNumLeasingTradesPymts130DaysLateDuringLeaseTerm() As String
            Get
                Return Me.ttlNumLeasingTradesPymts130DaysLateDuringLeaseTermField
            End Get
            Set
                Me.ttlNumLeasingTradesPymts130DaysLateDuringLeaseTermField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesPymts130DaysLateDuringLeaseTerm")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=183)>
        Public Property TtlNumLeasingTradesPymts3160DaysLateDuringLeaseTerm() As String
            Get
                Return Me.ttlNumLeasingTradesPymts3160DaysLateDuringLeaseTermField
            End Get
            Set
                Me.ttlNumLeasingTradesPymts3160DaysLateDuringLeaseTermField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesPymts3160DaysLateDuringLeaseTerm")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=184)>
        Public Property TtlNumLeasingTradesPymts6190DaysLateDuringLeaseTerm() As String
            Get
                Return Me.ttlNumLeasingTradesPymts6190DaysLateDuringLeaseTermField
            End Get
            Set
                Me.ttlNumLeasingTradesPymts6190DaysLateDuringLeaseTermField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesPymts6190DaysLateDuringLeaseTerm")
            End Set
        End Property

        ''' <summary>
        ''' Last payment count. It uses "Greater90Days" inside a long name and matches only that
        ''' exact spelling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=185)>
        Public Property TtlNumLeasingTradesPymtsGreater90DaysLateDuringLeaseTerm() As String
            Get
                Return Me.ttlNumLeasingTradesPymtsGreater90DaysLateDuringLeaseTermField
            End Get
            Set
                Me.ttlNumLeasingTradesPymtsGreater90DaysLateDuringLeaseTermField = value
                Me.RaisePropertyChanged("TtlNumLeasingTradesPymtsGreater90DaysLateDuringLeaseTerm")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text for new trades, kept as received with no scale fixed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=186)>
        Public Property PctTtlBalNewTradesToTtlHighestBalNewTrades12Mo() As String
            Get
                Return Me.pctTtlBalNewTradesToTtlHighestBalNewTrades12MoField
            End Get
            Set
                Me.pctTtlBalNewTradesToTtlHighestBalNewTrades12MoField = value
                Me.RaisePropertyChanged("PctTtlBalNewTradesToTtlHighestBalNewTrades12Mo")
            End Set
        End Property

        ''' <summary>
        ''' Ratio text. A value such as "0.8" stays text until parsed, and it is not compared with
        ''' the ratio at Order 174.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=187)>
        Public Property RatioTtlAcctBalToTtlHighestAcctBalPrior12MoForNewTradesReported6MoProfileDate() As String
            Get
                Return Me.ratioTtlAcctBalToTtlHighestAcctBalPrior12MoForNewTradesReported6MoProfileDateField
            End Get
            Set
                Me.ratioTtlAcctBalToTtlHighestAcctBalPrior12MoForNewTradesReported6MoProfileDateField = value
                Me.RaisePropertyChanged("RatioTtlAcctBalToTtlHighestAcctBalPrior12MoForNewTradesReported6MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' "Ucc" is in mixed case here, unlike "UCC" at Order 62, so the two elements are distinct.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=188)>
        Public Property TtlNumUnsatisfiedUccFilingsWithinLast24MoProfileDate() As String
            Get
                Return Me.ttlNumUnsatisfiedUccFilingsWithinLast24MoProfileDateField
            End Get
            Set
                Me.ttlNumUnsatisfiedUccFilingsWithinLast24MoProfileDateField = value
                Me.RaisePropertyChanged("TtlNumUnsatisfiedUccFilingsWithinLast24MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' "TaxIens" is the element name as it stands. The property and its PropertyChanged string
        ''' must keep this spelling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=189)>
        Public Property TtlNumTaxIensFiledWithinLast24MoOfProfileDate() As String
            Get
                ' Reading returns whatever text the "TaxIens" element held. An element spelled
                ' "TaxLiens" would not bind here.
                Return Me.ttlNumTaxIensFiledWithinLast24MoOfProfileDateField
            End Get
            Set
                Me.ttlNumTaxIensFiledWithinLast24MoOfProfileDateField = value
                Me.RaisePropertyChanged("TtlNumTaxIensFiledWithinLast24MoOfProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Age text for the latest filed lien, separate from the non-filed age at Order 191.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=190)>
        Public Property AgeInMoMostRecentTaxLienFiled() As String
            Get
                Return Me.ageInMoMostRecentTaxLienFiledField
            End Get
            Set
                Me.ageInMoMostRecentTaxLienFiledField = value
                Me.RaisePropertyChanged("AgeInMoMostRecentTaxLienFiled")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=191)>
        Public Property AgeInMoMostRecentTaxLienNonFiled() As String
            Get
                Return Me.ageInMoMostRecentTaxLienNonFiledField
            End Get
            Set
                Me.ageInMoMostRecentTaxLienNonFiledField = value
                Me.RaisePropertyChanged("AgeInMoMostRecentTaxLienNonFiled")
            End Set
        End Property

        ''' <summary>
        ''' The three lien amounts run 12, 24, then 6 months at Order 192 to 194, so the output
        ''' lists them in that sequence rather than by window length.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=192)>
        Public Property TtlAmtTaxLienFiledWithin12MoProfileDate() As String
            Get
                Return Me.ttlAmtTaxLienFiledWithin12MoProfileDateField
            End Get
            Set
                Me.ttlAmtTaxLienFiledWithin12MoProfileDateField = value
                Me.RaisePropertyChanged("TtlAmtTaxLienFiledWithin12MoProfileDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=193)>
        Public Property TtlAmtTaxLienFiledWithin24MoProfileDate() As String
            Get
                Return Me.ttlAmtTaxLienFiledWithin24MoProfileDateField
            End Get
            Set
                Me.ttlAmtTaxLienFiledWithin24MoProfileDateField = value
                Me.RaisePropertyChanged("TtlAmtTaxLienFiledWithin24MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Six-month amount. No check keeps it at or below the 12- or 24-month amounts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=194)>
        Public Property TtlAmtTaxLienFiledWithin6MoProfileDate() As String
            Get
                Return Me.ttlAmtTaxLienFiledWithin6MoProfileDateField
            End Get
            Set
                Me.ttlAmtTaxLienFiledWithin6MoProfileDateField = value
                Me.RaisePropertyChanged("TtlAmtTaxLienFiledWithin6MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Count text. The counts at Order 195 and 196 cover 12 and then 6 months, again not in
        ''' ascending window order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=195)>
        Public Property TtlNumTaxLienFiledWithin12MoProfileDate() As String
            Get
                Return Me.ttlNumTaxLienFiledWithin12MoProfileDateField
            End Get
            Set
                Me.ttlNumTaxLienFiledWithin12MoProfileDateField = value
                Me.RaisePropertyChanged("TtlNumTaxLienFiledWithin12MoProfileDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=196)>
        Public Property TtlNumTaxLienFiledWithin6MoProfileDate() As String
            Get
                Return Me.ttlNumTaxLienFiledWithin6MoProfileDateField
            End Get
            Set
                Me.ttlNumTaxLienFiledWithin6MoProfileDateField = value
                Me.RaisePropertyChanged("TtlNumTaxLienFiledWithin6MoProfileDate")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text. The class does not divide the lien amount at Order 192 by any balance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=197)>
        Public Property PctTtlTaxLienAmtFiled12MoToTtlCombinedTradeBal() As String
            Get
                Return Me.pctTtlTaxLienAmtFiled12MoToTtlCombinedTradeBalField
            End Get
            Set
                Me.pctTtlTaxLienAmtFiled12MoToTtlCombinedTradeBalField = value
                Me.RaisePropertyChanged("PctTtlTaxLienAmtFiled12MoToTtlCombinedTradeBal")
            End Set
        End Property

        ''' <summary>
        ''' The 24-month percentage, independent of the 12-month one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=198)>
        Public Property PctTtlTaxLienAmtFiled24MoToTtlCombinedTradeBal() As String
            Get
                Return Me.pctTtlTaxLienAmtFiled24MoToTtlCombinedTradeBalField
            End Get
            Set
                Me.pctTtlTaxLienAmtFiled24MoToTtlCombinedTradeBalField = value
                Me.RaisePropertyChanged("PctTtlTaxLienAmtFiled24MoToTtlCombinedTradeBal")
            End Set
        End Property

        ''' <summary>
        ''' TotalAccountBalance is its own element, separate from TotalBalance at Order 32 and
        ''' CombinedAccountBalance at Order 6. Nothing here reconciles the three.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=199)>
        Public Property TotalAccountBalance() As String
            Get
                Return Me.totalAccountBalanceField
            End Get
            Set
                ' Assigning here does not touch TotalBalance or CombinedAccountBalance, because
                ' each setter writes only its own field.
                Me.totalAccountBalanceField = value
                Me.RaisePropertyChanged("TotalAccountBalance")
            End Set
        End Property

        ''' <summary>
        ''' Time values are text, and no unit or format is fixed here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=200)>
        Public Property BusinessRecordTimeOldest() As String
            Get
                ' Time text. Comparing oldest with newest as strings gives a lexical order that
                ' matches numeric order only when the values have equal length.
                Return Me.businessRecordTimeOldestField
            End Get
            Set
                Me.businessRecordTimeOldestField = value
                Me.RaisePropertyChanged("BusinessRecordTimeOldest")
            End Set
        End Property

        ''' <summary>
        ''' Newest record time, stored apart from the oldest, with no check that one comes before
        ''' the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=201)>
        Public Property BusinessRecordTimeNewest() As String
            Get
                Return Me.businessRecordTimeNewestField
            End Get
            Set
                Me.businessRecordTimeNewestField = value
                Me.RaisePropertyChanged("BusinessRecordTimeNewest")
            End Set
        End Property

        ''' <summary>
        ''' "SOS" in capitals is part of the element name. Visual Basic code may write
        ''' sosIncorporationTime and still reach this property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=202)>
        Public Property SOSIncorporationTime() As String
            Get
                Return Me.sOSIncorporationTimeField
            End Get
            Set
                Me.sOSIncorporationTimeField = value
                Me.RaisePropertyChanged("SOSIncorporationTime")
            End Set
        End Property

        ''' <summary>
        ''' The element name is "SOSSEverDefunct" as written. The field's lowercase first letter has
        ''' no effect on the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=203)>
        Public Property SOSSEverDefunct() As String
            Get
                ' Indicator text. String.IsNullOrEmpty treats a missing element and a blank
                ' element alike, which Is Nothing does not.
                Return Me.sOSSEverDefunctField
            End Get
            Set
                Me.sOSSEverDefunctField = value
                Me.RaisePropertyChanged("SOSSEverDefunct")
            End Set
        End Property

        ''' <summary>
        ''' Inquiry count with no window. The windowed counts at Order 205 to 207 are not summed
        ''' into it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=204)>
        Public Property InquiryCount() As String
            Get
                Return Me.inquiryCountField
            End Get
            Set
                Me.inquiryCountField = value
                Me.RaisePropertyChanged("InquiryCount")
            End Set
        End Property

        ''' <summary>
        ''' "03M" keeps its leading zero, while the 12 and 24 month names do not. Each spelling is a
        ''' distinct element name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=205)>
        Public Property InquiryCount03M() As String
            Get
                ' The 3-month count is stored as received. It is not checked against the 12- or
                ' 24-month counts that follow.
                Return Me.inquiryCount03MField
            End Get
            Set
                Me.inquiryCount03MField = value
                Me.RaisePropertyChanged("InquiryCount03M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=206)>
        Public Property InquiryCount12M() As String
            Get
                Return Me.inquiryCount12MField
            End Get
            Set
                Me.inquiryCount12MField = value
                Me.RaisePropertyChanged("InquiryCount12M")
            End Set
        End Property

        ''' <summary>
        ''' The 24M count. Nothing keeps it at or above the 12M count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=207)>
        Public Property InquiryCount24M() As String
            Get
                Return Me.inquiryCount24MField
            End Get
            Set
                Me.inquiryCount24MField = value
                Me.RaisePropertyChanged("InquiryCount24M")
            End Set
        End Property

        ''' <summary>
        ''' The high-risk inquiry counts at Order 208 to 210 are separate from the general counts,
        ''' and no subset check is made.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=208)>
        Public Property InquiryHighRiskCount() As String
            Get
                Return Me.inquiryHighRiskCountField
            End Get
            Set
                Me.inquiryHighRiskCountField = value
                Me.RaisePropertyChanged("InquiryHighRiskCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=209)>
        Public Property InquiryHighRiskCount12M() As String
            Get
                Return Me.inquiryHighRiskCount12MField
            End Get
            Set
                Me.inquiryHighRiskCount12MField = value
                Me.RaisePropertyChanged("InquiryHighRiskCount12M")
            End Set
        End Property

        ''' <summary>
        ''' Last inquiry element. Order 211 after it begins the SBFE section.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=210)>
        Public Property InquiryHighRiskCount24M() As String
            Get
                Return Me.inquiryHighRiskCount24MField
            End Get
            Set
                Me.inquiryHighRiskCount24MField = value
                Me.RaisePropertyChanged("InquiryHighRiskCount24M")
            End Set
        End Property

        ''' <summary>
        ''' Order 211 to 434 are all SBFE-prefixed elements. Adding one inside this range means
        ''' shifting every later Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=211)>
        Public Property SBFEAccountCount() As String
            Get
                ' Count text for accounts. SBFEOpenCount and SBFEActiveCount after it are not
                ' checked to be at or below it.
                Return Me.sBFEAccountCountField
            End Get
            Set
                Me.sBFEAccountCountField = value
                Me.RaisePropertyChanged("SBFEAccountCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=212)>
        Public Property SBFEOpenCount() As String
            Get
                Return Me.sBFEOpenCountField
            End Get
            Set
                Me.sBFEOpenCountField = value
                Me.RaisePropertyChanged("SBFEOpenCount")
            End Set
        End Property

        ''' <summary>
        ''' Open count over 12 months, independent of SBFEOpenCount, so it may exceed that count
        ''' without error.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=213)>
        Public Property SBFEOpenCount12M() As String
            Get
                Return Me.sBFEOpenCount12MField
            End Get
            Set
                Me.sBFEOpenCount12MField = value
                Me.RaisePropertyChanged("SBFEOpenCount12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=214)>
        Public Property SBFEActiveCount() As String
            Get
                Return Me.sBFEActiveCountField
            End Get
            Set
                Me.sBFEActiveCountField = value
                Me.RaisePropertyChanged("SBFEActiveCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=215)>
        Public Property SBFEBalanceCount() As String
            Get
                Return Me.sBFEBalanceCountField
            End Get
            Set
                Me.sBFEBalanceCountField = value
                Me.RaisePropertyChanged("SBFEBalanceCount")
            End Set
        End Property

        ''' <summary>
        ''' The principal and guarantor counts at Order 216 and 217 are separate. Nothing requires
        ''' them to add up to SBFEAccountCount.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=216)>
        Public Property SBFEPrincipalAccountCount() As String
            Get
                Return Me.sBFEPrincipalAccountCountField
            End Get
            Set
                Me.sBFEPrincipalAccountCountField = value
                Me.RaisePropertyChanged("SBFEPrincipalAccountCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=217)>
        Public Property SBFEGuarantorAccountCount() As String
            Get
                Return Me.sBFEGuarantorAccountCountField
            End Get
            Set
                Me.sBFEGuarantorAccountCountField = value
                Me.RaisePropertyChanged("SBFEGuarantorAccountCount")
            End Set
        End Property

        ''' <summary>
        ''' Time text with no unit fixed here. It is not compared with SBFETimeNewest at Order 394.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=218)>
        Public Property SBFETimeOldest() As String
            Get
                Return Me.sBFETimeOldestField
            End Get
            Set
                Me.sBFETimeOldestField = value
                Me.RaisePropertyChanged("SBFETimeOldest")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=219)>
        Public Property SBFETimeNewestDelq() As String
            Get
                Return Me.sBFETimeNewestDelqField
            End Get
            Set
                Me.sBFETimeNewestDelqField = value
                Me.RaisePropertyChanged("SBFETimeNewestDelq")
            End Set
        End Property

        ''' <summary>
        ''' Charge-off time text, separate from the charge-off counts and amounts at Order 378 to
        ''' 393.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=220)>
        Public Property SBFETimeNewestChargeoff() As String
            Get
                Return Me.sBFETimeNewestChargeoffField
            End Get
            Set
                Me.sBFETimeNewestChargeoffField = value
                Me.RaisePropertyChanged("SBFETimeNewestChargeoff")
            End Set
        End Property

        ''' <summary>
        ''' First of seven per-type counts at Order 221 to 227: Card, Lease, Letter, Line, Loan,
        ''' OELine and Other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=221)>
        Public Property SBFECardCount() As String
            Get
                Return Me.sBFECardCountField
            End Get
            Set
                Me.sBFECardCountField = value
                Me.RaisePropertyChanged("SBFECardCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=222)>
        Public Property SBFELeaseCount() As String
            Get
                Return Me.sBFELeaseCountField
            End Get
            Set
                Me.sBFELeaseCountField = value
                Me.RaisePropertyChanged("SBFELeaseCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=223)>
        Public Property SBFELetterCount() As String
            Get
                Return Me.sBFELetterCountField
            End Get
            Set
                Me.sBFELetterCountField = value
                Me.RaisePropertyChanged("SBFELetterCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=224)>
        Public Property SBFELineCount() As String
            Get
                Return Me.sBFELineCountField
            End Get
            Set
                Me.sBFELineCountField = value
                Me.RaisePropertyChanged("SBFELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=225)>
        Public Property SBFELoanCount() As String
            Get
                Return Me.sBFELoanCountField
            End Get
            Set
                Me.sBFELoanCountField = value
                Me.RaisePropertyChanged("SBFELoanCount")
            End Set
        End Property

        ''' <summary>
        ''' "OELine" is kept as written in this and every related element name, and its
        ''' capitalisation must match exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=226)>
        Public Property SBFEOELineCount() As String
            Get
                Return Me.sBFEOELineCountField
            End Get
            Set
                Me.sBFEOELineCountField = value
                Me.RaisePropertyChanged("SBFEOELineCount")
            End Set
        End Property

        ''' <summary>
        ''' Last per-type count. Nothing requires the seven counts to add up to SBFEAccountCount.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=227)>
        Public Property SBFEOtherCount() As String
            Get
                Return Me.sBFEOtherCountField
            End Get
            Set
                Me.sBFEOtherCountField = value
                Me.RaisePropertyChanged("SBFEOtherCount")
            End Set
        End Property

        ''' <summary>
        ''' CurrentLimit and OriginalLimit names are separate elements, so each amount binds only to
        ''' its own name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=228)>
        Public Property SBFECurrentLimitCardAmt() As String
            Get
                Return Me.sBFECurrentLimitCardAmtField
            End Get
            Set
                Me.sBFECurrentLimitCardAmtField = value
                Me.RaisePropertyChanged("SBFECurrentLimitCardAmt")
            End Set
        End Property

        ''' <summary>
        ''' "Installment" is spelled out here, while balance names such as SBFERecentBalanceInstAmt
        ''' use "Inst". Each form binds only its own element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=229)>
        Public Property SBFEOriginalLimitInstallmentAmt() As String
            Get
                Return Me.sBFEOriginalLimitInstallmentAmtField
            End Get
            Set
                Me.sBFEOriginalLimitInstallmentAmtField = value
                Me.RaisePropertyChanged("SBFEOriginalLimitInstallmentAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=230)>
        Public Property SBFEOriginalLimitLeaseAmt() As String
            Get
                Return Me.sBFEOriginalLimitLeaseAmtField
            End Get
            Set
                Me.sBFEOriginalLimitLeaseAmtField = value
                Me.RaisePropertyChanged("SBFEOriginalLimitLeaseAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=231)>
        Public Property SBFECurrentLimitLineAmt() As String
            Get
                Return Me.sBFECurrentLimitLineAmtField
            End Get
            Set
                Me.sBFECurrentLimitLineAmtField = value
                Me.RaisePropertyChanged("SBFECurrentLimitLineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=232)>
        Public Property SBFEOriginalLimitLoanAmt() As String
            Get
                Return Me.sBFEOriginalLimitLoanAmtField
            End Get
            Set
                Me.sBFEOriginalLimitLoanAmtField = value
                Me.RaisePropertyChanged("SBFEOriginalLimitLoanAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=233)>
        Public Property SBFECurrentLimitOELineAmt() As String
            Get
                Return Me.sBFECurrentLimitOELineAmtField
            End Get
            Set
                Me.sBFECurrentLimitOELineAmtField = value
                Me.RaisePropertyChanged("SBFECurrentLimitOELineAmt")
            End Set
        End Property

        ''' <summary>
        ''' "Revolving" is spelled in full here, while SBFERecentBalanceRevAmt uses "Rev". Both
        ''' spellings are literal element names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=234)>
        Public Property SBFECurrentLimitRevolvingAmt() As String
            Get
                Return Me.sBFECurrentLimitRevolvingAmtField
            End Get
            Set
                Me.sBFECurrentLimitRevolvingAmtField = value
                Me.RaisePropertyChanged("SBFECurrentLimitRevolvingAmt")
            End Set
        End Property

        ''' <summary>
        ''' Recent balance total. The nine per-type balances at Order 236 to 244 are not summed into
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=235)>
        Public Property SBFERecentBalanceAmt() As String
            Get
                Return Me.sBFERecentBalanceAmtField
            End Get
            Set
                Me.sBFERecentBalanceAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=236)>
        Public Property SBFERecentBalanceCardAmt() As String
            Get
                Return Me.sBFERecentBalanceCardAmtField
            End Get
            Set
                Me.sBFERecentBalanceCardAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceCardAmt")
            End Set
        End Property

        ''' <summary>
        ''' Uses the short form "Inst". Visual Basic ignores case in code references but not
        ''' spelling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=237)>
        Public Property SBFERecentBalanceInstAmt() As String
            Get
                Return Me.sBFERecentBalanceInstAmtField
            End Get
            Set
                Me.sBFERecentBalanceInstAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceInstAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=238)>
        Public Property SBFERecentBalanceLeaseAmt() As String
            Get
                Return Me.sBFERecentBalanceLeaseAmtField
            End Get
            Set
                Me.sBFERecentBalanceLeaseAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceLeaseAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=239)>
        Public Property SBFERecentBalanceLetterAmt() As String
            Get
                Return Me.sBFERecentBalanceLetterAmtField
            End Get
            Set
                Me.sBFERecentBalanceLetterAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceLetterAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=240)>
        Public Property SBFERecentBalanceLineAmt() As String
            Get
                Return Me.sBFERecentBalanceLineAmtField
            End Get
            Set
                Me.sBFERecentBalanceLineAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceLineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=241)>
        Public Property SBFERecentBalanceLoanAmt() As String
            Get
                Return Me.sBFERecentBalanceLoanAmtField
            End Get
            Set
                Me.sBFERecentBalanceLoanAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceLoanAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=242)>
        Public Property SBFERecentBalanceOELineAmt() As String
            Get
                Return Me.sBFERecentBalanceOELineAmtField
            End Get
            Set
                Me.sBFERecentBalanceOELineAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceOELineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=243)>
        Public Property SBFERecentBalanceRevAmt() As String
            Get
                Return Me.sBFERecentBalanceRevAmtField
            End Get
            Set
                Me.sBFERecentBalanceRevAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceRevAmt")
            End Set
        End Property

        ''' <summary>
        ''' Last per-type recent balance. Its Order of 244 comes just before the windowed balances
        ''' that start at 245.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=244)>
        Public Property SBFERecentBalanceOtherAmt() As String
            Get
                Return Me.sBFERecentBalanceOtherAmtField
            End Get
            Set
                Me.sBFERecentBalanceOtherAmtField = value
                Me.RaisePropertyChanged("SBFERecentBalanceOtherAmt")
            End Set
        End Property

        ''' <summary>
        ''' "06M" keeps a leading zero, so an element spelled SBFEBalanceAmt6M would not bind here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=245)>
        Public Property SBFEBalanceAmt06M() As String
            Get
                Return Me.sBFEBalanceAmt06MField
            End Get
            Set
                Me.sBFEBalanceAmt06MField = value
                Me.RaisePropertyChanged("SBFEBalanceAmt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=246)>
        Public Property SBFEBalanceAmt12M() As String
            Get
                Return Me.sBFEBalanceAmt12MField
            End Get
            Set
                Me.sBFEBalanceAmt12MField = value
                Me.RaisePropertyChanged("SBFEBalanceAmt12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=247)>
        Public Property SBFEBalanceAmt24M() As String
            Get
                Return Me.sBFEBalanceAmt24MField
            End Get
            Set
                Me.sBFEBalanceAmt24MField = value
                Me.RaisePropertyChanged("SBFEBalanceAmt24M")
            End Set
        End Property

        ''' <summary>
        ''' The 84M window is the longest here. Nothing keeps the four windowed balances in any
        ''' particular order of size.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=248)>
        Public Property SBFEBalanceAmt84M() As String
            Get
                Return Me.sBFEBalanceAmt84MField
            End Get
            Set
                Me.sBFEBalanceAmt84MField = value
                Me.RaisePropertyChanged("SBFEBalanceAmt84M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=249)>
        Public Property SBFEAvgBalance06M() As String
            Get
                Return Me.sBFEAvgBalance06MField
            End Get
            Set
                Me.sBFEAvgBalance06MField = value
                Me.RaisePropertyChanged("SBFEAvgBalance06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=250)>
        Public Property SBFEAvgBalance12M() As String
            Get
                Return Me.sBFEAvgBalance12MField
            End Get
            Set
                Me.sBFEAvgBalance12MField = value
                Me.RaisePropertyChanged("SBFEAvgBalance12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=251)>
        Public Property SBFEAvgBalance24M() As String
            Get
                Return Me.sBFEAvgBalance24MField
            End Get
            Set
                Me.sBFEAvgBalance24MField = value
                Me.RaisePropertyChanged("SBFEAvgBalance24M")
            End Set
        End Property

        ''' <summary>
        ''' "Ever" values are separate elements from the windowed ones, and none is recomputed from
        ''' the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=252)>
        Public Property SBFEAvgBalanceEver() As String
            Get
                Return Me.sBFEAvgBalanceEverField
            End Get
            Set
                Me.sBFEAvgBalanceEverField = value
                Me.RaisePropertyChanged("SBFEAvgBalanceEver")
            End Set
        End Property

        ''' <summary>
        ''' High-balance windows sit at Order 253 to 256. Nothing keeps the 06M high below the 12M
        ''' high.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=253)>
        Public Property SBFEHighBalance06M() As String
            Get
                Return Me.sBFEHighBalance06MField
            End Get
            Set
                Me.sBFEHighBalance06MField = value
                Me.RaisePropertyChanged("SBFEHighBalance06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=254)>
        Public Property SBFEHighBalance12M() As String
            Get
                Return Me.sBFEHighBalance12MField
            End Get
            Set
                Me.sBFEHighBalance12MField = value
                Me.RaisePropertyChanged("SBFEHighBalance12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=255)>
        Public Property SBFEHighBalance24M() As String
            Get
                Return Me.sBFEHighBalance24MField
            End Get
            Set
                Me.sBFEHighBalance24MField = value
                Me.RaisePropertyChanged("SBFEHighBalance24M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=256)>
        Public Property SBFEHighBalanceEver() As String
            Get
                Return Me.sBFEHighBalanceEverField
            End Get
            Set
                Me.sBFEHighBalanceEverField = value
                Me.RaisePropertyChanged("SBFEHighBalanceEver")
            End Set
        End Property

        ''' <summary>
        ''' First of the Delq1 group at Order 257 to 279. Inserting a new member before it would
        ''' shift the 178 properties from 257 to 434.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=257)>
        Public Property SBFEDelq1Count() As String
            Get
                Return Me.sBFEDelq1CountField
            End Get
            Set
                Me.sBFEDelq1CountField = value
                Me.RaisePropertyChanged("SBFEDelq1Count")
            End Set
        End Property

        ''' <summary>
        ''' Count and CountEver are separate elements. "Ever" text lower than the current count is
        ''' stored as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=258)>
        Public Property SBFEDelq1CountEver() As String
            Get
                Return Me.sBFEDelq1CountEverField
            End Get
            Set
                Me.sBFEDelq1CountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1CountEver")
            End Set
        End Property

        ''' <summary>
        ''' "OccurCountEver" and "CountEver" are distinct elements, and the class treats neither as
        ''' derived from the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=259)>
        Public Property SBFEDelq1OccurCountEver() As String
            Get
                Return Me.sBFEDelq1OccurCountEverField
            End Get
            Set
                Me.sBFEDelq1OccurCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1OccurCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=260)>
        Public Property SBFEDelq1CountEverTtl() As String
            Get
                Return Me.sBFEDelq1CountEverTtlField
            End Get
            Set
                Me.sBFEDelq1CountEverTtlField = value
                Me.RaisePropertyChanged("SBFEDelq1CountEverTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=261)>
        Public Property SBFEDelq1Count06M() As String
            Get
                Return Me.sBFEDelq1Count06MField
            End Get
            Set
                Me.sBFEDelq1Count06MField = value
                Me.RaisePropertyChanged("SBFEDelq1Count06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=262)>
        Public Property SBFEDelq1Count12M() As String
            Get
                Return Me.sBFEDelq1Count12MField
            End Get
            Set
                Me.sBFEDelq1Count12MField = value
                Me.RaisePropertyChanged("SBFEDelq1Count12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=263)>
        Public Property SBFEDelq1Count24M() As String
            Get
                Return Me.sBFEDelq1Count24MField
            End Get
            Set
                Me.sBFEDelq1Count24MField = value
                Me.RaisePropertyChanged("SBFEDelq1Count24M")
            End Set
        End Property

        ''' <summary>
        ''' The per-type Delq1 counts start here. Card has both a Count form and a CountEver form.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=264)>
        Public Property SBFEDelq1CardCount() As String
            Get
                Return Me.sBFEDelq1CardCountField
            End Get
            Set
                Me.sBFEDelq1CardCountField = value
                Me.RaisePropertyChanged("SBFEDelq1CardCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=265)>
        Public Property SBFEDelq1CardCountEver() As String
            Get
                Return Me.sBFEDelq1CardCountEverField
            End Get
            Set
                Me.sBFEDelq1CardCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1CardCountEver")
            End Set
        End Property

        ''' <summary>
        ''' The installment bucket uses the short "Inst" and appears in this group only in its
        ''' CountEver form.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=266)>
        Public Property SBFEDelq1InstCountEver() As String
            Get
                Return Me.sBFEDelq1InstCountEverField
            End Get
            Set
                Me.sBFEDelq1InstCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1InstCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=267)>
        Public Property SBFEDelq1LeaseCount() As String
            Get
                Return Me.sBFEDelq1LeaseCountField
            End Get
            Set
                Me.sBFEDelq1LeaseCountField = value
                Me.RaisePropertyChanged("SBFEDelq1LeaseCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=268)>
        Public Property SBFEDelq1LeaseCountEver() As String
            Get
                Return Me.sBFEDelq1LeaseCountEverField
            End Get
            Set
                Me.sBFEDelq1LeaseCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1LeaseCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=269)>
        Public Property SBFEDelq1LetterCount() As String
            Get
                Return Me.sBFEDelq1LetterCountField
            End Get
            Set
                Me.sBFEDelq1LetterCountField = value
                Me.RaisePropertyChanged("SBFEDelq1LetterCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=270)>
        Public Property SBFEDelq1LetterCountEver() As String
            Get
                Return Me.sBFEDelq1LetterCountEverField
            End Get
            Set
                Me.sBFEDelq1LetterCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1LetterCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=271)>
        Public Property SBFEDelq1LineCount() As String
            Get
                Return Me.sBFEDelq1LineCountField
            End Get
            Set
                Me.sBFEDelq1LineCountField = value
                Me.RaisePropertyChanged("SBFEDelq1LineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=272)>
        Public Property SBFEDelq1LineCountEver() As String
            Get
                Return Me.sBFEDelq1LineCountEverField
            End Get
            Set
                Me.sBFEDelq1LineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1LineCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=273)>
        Public Property SBFEDelq1LoanCount() As String
            Get
                Return Me.sBFEDelq1LoanCountField
            End Get
            Set
                Me.sBFEDelq1LoanCountField = value
                Me.RaisePropertyChanged("SBFEDelq1LoanCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=274)>
        Public Property SBFEDelq1LoanCountEver() As String
            Get
                Return Me.sBFEDelq1LoanCountEverField
            End Get
            Set
                Me.sBFEDelq1LoanCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1LoanCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=275)>
        Public Property SBFEDelq1OELineCount() As String
            Get
                Return Me.sBFEDelq1OELineCountField
            End Get
            Set
                Me.sBFEDelq1OELineCountField = value
                Me.RaisePropertyChanged("SBFEDelq1OELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=276)>
        Public Property SBFEDelq1OELineCountEver() As String
            Get
                Return Me.sBFEDelq1OELineCountEverField
            End Get
            Set
                Me.sBFEDelq1OELineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1OELineCountEver")
            End Set
        End Property

        ''' <summary>
        ''' Revolving bucket in its CountEver form, placed before Other in this group. Order, not
        ''' the alphabet, sets this sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=277)>
        Public Property SBFEDelq1RevCountEver() As String
            Get
                Return Me.sBFEDelq1RevCountEverField
            End Get
            Set
                Me.sBFEDelq1RevCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1RevCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=278)>
        Public Property SBFEDelq1OtherCount() As String
            Get
                Return Me.sBFEDelq1OtherCountField
            End Get
            Set
                Me.sBFEDelq1OtherCountField = value
                Me.RaisePropertyChanged("SBFEDelq1OtherCount")
            End Set
        End Property

        ''' <summary>
        ''' Last Delq1 member, at Order 279. SBFEDelq31Count follows at 280.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=279)>
        Public Property SBFEDelq1OtherCountEver() As String
            Get
                Return Me.sBFEDelq1OtherCountEverField
            End Get
            Set
                Me.sBFEDelq1OtherCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq1OtherCountEver")
            End Set
        End Property

        ''' <summary>
        ''' First of the Delq31 group. Inserting a member before it would shift the 155 properties
        ''' from Order 280 to 434.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=280)>
        Public Property SBFEDelq31Count() As String
            Get
                Return Me.sBFEDelq31CountField
            End Get
            Set
                Me.sBFEDelq31CountField = value
                Me.RaisePropertyChanged("SBFEDelq31Count")
            End Set
        End Property

        ''' <summary>
        ''' The sequence of sub-elements differs between delinquency groups. Here CountTtl comes
        ''' before OccurCountEver and CountEver, while the 61 group puts CountEver first. The Order
        ''' numbers set the sequence, not the name patterns, so a new member goes where the schema
        ''' places it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=281)>
        Public Property SBFEDelq31CountTtl() As String
            Get
                Return Me.sBFEDelq31CountTtlField
            End Get
            Set
                Me.sBFEDelq31CountTtlField = value
                Me.RaisePropertyChanged("SBFEDelq31CountTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=282)>
        Public Property SBFEDelq31OccurCountEver() As String
            Get
                Return Me.sBFEDelq31OccurCountEverField
            End Get
            Set
                Me.sBFEDelq31OccurCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq31OccurCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=283)>
        Public Property SBFEDelq31CountEver() As String
            Get
                Return Me.sBFEDelq31CountEverField
            End Get
            Set
                Me.sBFEDelq31CountEverField = value
                Me.RaisePropertyChanged("SBFEDelq31CountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=284)>
        Public Property SBFEDelq31CountEverTtl() As String
            Get
                Return Me.sBFEDelq31CountEverTtlField
            End Get
            Set
                Me.sBFEDelq31CountEverTtlField = value
                Me.RaisePropertyChanged("SBFEDelq31CountEverTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=285)>
        Public Property SBFEDelq31Count06M() As String
            Get
                Return Me.sBFEDelq31Count06MField
            End Get
            Set
                Me.sBFEDelq31Count06MField = value
                Me.RaisePropertyChanged("SBFEDelq31Count06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=286)>
        Public Property SBFEDelq31Count12M() As String
            Get
                Return Me.sBFEDelq31Count12MField
            End Get
            Set
                Me.sBFEDelq31Count12MField = value
                Me.RaisePropertyChanged("SBFEDelq31Count12M")
            End Set
        End Property

        ''' <summary>
        ''' Last Delq31 count, at Order 287. The Delq31 amounts appear much later, at Order 362 to
        ''' 364.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=287)>
        Public Property SBFEDelq31Count24M() As String
            Get
                Return Me.sBFEDelq31Count24MField
            End Get
            Set
                Me.sBFEDelq31Count24MField = value
                Me.RaisePropertyChanged("SBFEDelq31Count24M")
            End Set
        End Property

        ''' <summary>
        ''' The Delq61 group runs from Order 288 to 312. With 25 members it is the largest
        ''' delinquency group, and it has per-type counts like Delq1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=288)>
        Public Property SBFEDelq61Count() As String
            Get
                Return Me.sBFEDelq61CountField
            End Get
            Set
                Me.sBFEDelq61CountField = value
                Me.RaisePropertyChanged("SBFEDelq61Count")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=289)>
        Public Property SBFEDelq61CountEver() As String
            Get
                Return Me.sBFEDelq61CountEverField
            End Get
            Set
                Me.sBFEDelq61CountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61CountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=290)>
        Public Property SBFEDelq61OccurCountEver() As String
            Get
                Return Me.sBFEDelq61OccurCountEverField
            End Get
            Set
                Me.sBFEDelq61OccurCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61OccurCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=291)>
        Public Property SBFEDelq61CountEverTtl() As String
            Get
                Return Me.sBFEDelq61CountEverTtlField
            End Get
            Set
                Me.sBFEDelq61CountEverTtlField = value
                Me.RaisePropertyChanged("SBFEDelq61CountEverTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=292)>
        Public Property SBFEDelq61CountTtl() As String
            Get
                Return Me.sBFEDelq61CountTtlField
            End Get
            Set
                Me.sBFEDelq61CountTtlField = value
                Me.RaisePropertyChanged("SBFEDelq61CountTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=293)>
        Public Property SBFEDelq61Count06M() As String
            Get
                Return Me.sBFEDelq61Count06MField
            End Get
            Set
                Me.sBFEDelq61Count06MField = value
                Me.RaisePropertyChanged("SBFEDelq61Count06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=294)>
        Public Property SBFEDelq61Count12M() As String
            Get
                Return Me.sBFEDelq61Count12MField
            End Get
            Set
                Me.sBFEDelq61Count12MField = value
                Me.RaisePropertyChanged("SBFEDelq61Count12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=295)>
        Public Property SBFEDelq61Count24M() As String
            Get
                Return Me.sBFEDelq61Count24MField
            End Get
            Set
                Me.sBFEDelq61Count24MField = value
                Me.RaisePropertyChanged("SBFEDelq61Count24M")
            End Set
        End Property

        ''' <summary>
        ''' "CountTtlChargeoff" is the only member of its kind among the delinquency groups. It is
        ''' not linked to SBFEChargeoffCount at Order 378.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=296)>
        Public Property SBFEDelq61CountTtlChargeoff() As String
            Get
                Return Me.sBFEDelq61CountTtlChargeoffField
            End Get
            Set
                Me.sBFEDelq61CountTtlChargeoffField = value
                Me.RaisePropertyChanged("SBFEDelq61CountTtlChargeoff")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=297)>
        Public Property SBFEDelq61CardCount() As String
            Get
                Return Me.sBFEDelq61CardCountField
            End Get
            Set
                Me.sBFEDelq61CardCountField = value
                Me.RaisePropertyChanged("SBFEDelq61CardCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=298)>
        Public Property SBFEDelq61CardCountEver() As String
            Get
                Return Me.sBFEDelq61CardCountEverField
            End Get
            Set
                Me.sBFEDelq61CardCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61CardCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=299)>
        Public Property SBFEDelq61InstCountEver() As String
            Get
                Return Me.sBFEDelq61InstCountEverField
            End Get
            Set
                Me.sBFEDelq61InstCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61InstCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=300)>
        Public Property SBFEDelq61LeaseCount() As String
            Get
                Return Me.sBFEDelq61LeaseCountField
            End Get
            Set
                Me.sBFEDelq61LeaseCountField = value
                Me.RaisePropertyChanged("SBFEDelq61LeaseCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=301)>
        Public Property SBFEDelq61LeaseCountEver() As String
            Get
                Return Me.sBFEDelq61LeaseCountEverField
            End Get
            Set
                Me.sBFEDelq61LeaseCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61LeaseCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=302)>
        Public Property SBFEDelq61LetterCount() As String
            Get
                Return Me.sBFEDelq61LetterCountField
            End Get
            Set
                Me.sBFEDelq61LetterCountField = value
                Me.RaisePropertyChanged("SBFEDelq61LetterCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=303)>
        Public Property SBFEDelq61LetterCountEver() As String
            Get
                Return Me.sBFEDelq61LetterCountEverField
            End Get
            Set
                Me.sBFEDelq61LetterCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61LetterCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=304)>
        Public Property SBFEDelq61LineCount() As String
            Get
                Return Me.sBFEDelq61LineCountField
            End Get
            Set
                Me.sBFEDelq61LineCountField = value
                Me.RaisePropertyChanged("SBFEDelq61LineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=305)>
        Public Property SBFEDelq61LineCountEver() As String
            Get
                Return Me.sBFEDelq61LineCountEverField
            End Get
            Set
                Me.sBFEDelq61LineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61LineCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=306)>
        Public Property SBFEDelq61LoanCount() As String
            Get
                Return Me.sBFEDelq61LoanCountField
            End Get
            Set
                Me.sBFEDelq61LoanCountField = value
                Me.RaisePropertyChanged("SBFEDelq61LoanCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=307)>
        Public Property SBFEDelq61LoanCountEver() As String
            Get
                Return Me.sBFEDelq61LoanCountEverField
            End Get
            Set
                Me.sBFEDelq61LoanCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61LoanCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=308)>
        Public Property SBFEDelq61OELineCount() As String
            Get
                Return Me.sBFEDelq61OELineCountField
            End Get
            Set
                Me.sBFEDelq61OELineCountField = value
                Me.RaisePropertyChanged("SBFEDelq61OELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=309)>
        Public Property SBFEDelq61OELineCountEver() As String
            Get
                Return Me.sBFEDelq61OELineCountEverField
            End Get
            Set
                Me.sBFEDelq61OELineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61OELineCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=310)>
        Public Property SBFEDelq61OtherCount() As String
            Get
                Return Me.sBFEDelq61OtherCountField
            End Get
            Set
                Me.sBFEDelq61OtherCountField = value
                Me.RaisePropertyChanged("SBFEDelq61OtherCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=311)>
        Public Property SBFEDelq61OtherCountEver() As String
            Get
                Return Me.sBFEDelq61OtherCountEverField
            End Get
            Set
                Me.sBFEDelq61OtherCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61OtherCountEver")
            End Set
        End Property

        ''' <summary>
        ''' RevCountEver comes last in the Delq61 group, after Other, while in the Delq1 group it
        ''' comes before Other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=312)>
        Public Property SBFEDelq61RevCountEver() As String
            Get
                Return Me.sBFEDelq61RevCountEverField
            End Get
            Set
                Me.sBFEDelq61RevCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq61RevCountEver")
            End Set
        End Property

        ''' <summary>
        ''' The Delq91 group at Order 313 to 320 has eight members, like the Delq31 group.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=313)>
        Public Property SBFEDelq91Count() As String
            Get
                Return Me.sBFEDelq91CountField
            End Get
            Set
                Me.sBFEDelq91CountField = value
                Me.RaisePropertyChanged("SBFEDelq91Count")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=314)>
        Public Property SBFEDelq91CountEver() As String
            Get
                Return Me.sBFEDelq91CountEverField
            End Get
            Set
                Me.sBFEDelq91CountEverField = value
                Me.RaisePropertyChanged("SBFEDelq91CountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=315)>
        Public Property SBFEDelq91CountEverTtl() As String
            Get
                Return Me.sBFEDelq91CountEverTtlField
            End Get
            Set
                Me.sBFEDelq91CountEverTtlField = value
                Me.RaisePropertyChanged("SBFEDelq91CountEverTtl")
            End Set
        End Property

        ''' <summary>
        ''' Order 316 follows CountEverTtl at 315. This is the reverse of the 61 group, where
        ''' OccurCountEver (290) precedes CountEverTtl (291).
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=316)>
        Public Property SBFEDelq91OccurCountEver() As String
            Get
                Return Me.sBFEDelq91OccurCountEverField
            End Get
            Set
                Me.sBFEDelq91OccurCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq91OccurCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=317)>
        Public Property SBFEDelq91CountTtl() As String
            Get
                Return Me.sBFEDelq91CountTtlField
            End Get
            Set
                Me.sBFEDelq91CountTtlField = value
                Me.RaisePropertyChanged("SBFEDelq91CountTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=318)>
        Public Property SBFEDelq91Count06M() As String
            Get
                Return Me.sBFEDelq91Count06MField
            End Get
            Set
                Me.sBFEDelq91Count06MField = value
                Me.RaisePropertyChanged("SBFEDelq91Count06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=319)>
        Public Property SBFEDelq91Count12M() As String
            Get
                Return Me.sBFEDelq91Count12MField
            End Get
            Set
                Me.sBFEDelq91Count12MField = value
                Me.RaisePropertyChanged("SBFEDelq91Count12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=320)>
        Public Property SBFEDelq91Count24M() As String
            Get
                Return Me.sBFEDelq91Count24MField
            End Get
            Set
                Me.sBFEDelq91Count24MField = value
                Me.RaisePropertyChanged("SBFEDelq91Count24M")
            End Set
        End Property

        ''' <summary>
        ''' The Delq121 group runs from Order 321 to 343. Its per-type members follow the Delq61
        ''' pattern, with Rev placed last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=321)>
        Public Property SBFEDelq121Count() As String
            Get
                Return Me.sBFEDelq121CountField
            End Get
            Set
                Me.sBFEDelq121CountField = value
                Me.RaisePropertyChanged("SBFEDelq121Count")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=322)>
        Public Property SBFEDelq121CountEver() As String
            Get
                Return Me.sBFEDelq121CountEverField
            End Get
            Set
                Me.sBFEDelq121CountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121CountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=323)>
        Public Property SBFEDelq121CountEverTtl() As String
            Get
                Return Me.sBFEDelq121CountEverTtlField
            End Get
            Set
                Me.sBFEDelq121CountEverTtlField = value
                Me.RaisePropertyChanged("SBFEDelq121CountEverTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=324)>
        Public Property SBFEDelq121CountTtl() As String
            Get
                Return Me.sBFEDelq121CountTtlField
            End Get
            Set
                Me.sBFEDelq121CountTtlField = value
                Me.RaisePropertyChanged("SBFEDelq121CountTtl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=325)>
        Public Property SBFEDelq121Count06M() As String
            Get
                Return Me.sBFEDelq121Count06MField
            End Get
            Set
                Me.sBFEDelq121Count06MField = value
                Me.RaisePropertyChanged("SBFEDelq121Count06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=326)>
        Public Property SBFEDelq121Count12M() As String
            Get
                Return Me.sBFEDelq121Count12MField
            End Get
            Set
                Me.sBFEDelq121Count12MField = value
                Me.RaisePropertyChanged("SBFEDelq121Count12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=327)>
        Public Property SBFEDelq121Count24M() As String
            Get
                Return Me.sBFEDelq121Count24MField
            End Get
            Set
                Me.sBFEDelq121Count24MField = value
                Me.RaisePropertyChanged("SBFEDelq121Count24M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=328)>
        Public Property SBFEDelq121CardCount() As String
            Get
                Return Me.sBFEDelq121CardCountField
            End Get
            Set
                Me.sBFEDelq121CardCountField = value
                Me.RaisePropertyChanged("SBFEDelq121CardCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=329)>
        Public Property SBFEDelq121CardCountEver() As String
            Get
                Return Me.sBFEDelq121CardCountEverField
            End Get
            Set
                Me.sBFEDelq121CardCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121CardCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=330)>
        Public Property SBFEDelq121InstCountEver() As String
            Get
                Return Me.sBFEDelq121InstCountEverField
            End Get
            Set
                Me.sBFEDelq121InstCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121InstCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=331)>
        Public Property SBFEDelq121LeaseCount() As String
            Get
                Return Me.sBFEDelq121LeaseCountField
            End Get
            Set
                Me.sBFEDelq121LeaseCountField = value
                Me.RaisePropertyChanged("SBFEDelq121LeaseCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=332)>
        Public Property SBFEDelq121LeaseCountEver() As String
            Get
                Return Me.sBFEDelq121LeaseCountEverField
            End Get
            Set
                Me.sBFEDelq121LeaseCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121LeaseCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=333)>
        Public Property SBFEDelq121LetterCount() As String
            Get
                Return Me.sBFEDelq121LetterCountField
            End Get
            Set
                Me.sBFEDelq121LetterCountField = value
                Me.RaisePropertyChanged("SBFEDelq121LetterCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=334)>
        Public Property SBFEDelq121LetterCountEver() As String
            Get
                Return Me.sBFEDelq121LetterCountEverField
            End Get
            Set
                Me.sBFEDelq121LetterCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121LetterCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=335)>
        Public Property SBFEDelq121LineCount() As String
            Get
                Return Me.sBFEDelq121LineCountField
            End Get
            Set
                Me.sBFEDelq121LineCountField = value
                Me.RaisePropertyChanged("SBFEDelq121LineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=336)>
        Public Property SBFEDelq121LineCountEver() As String
            Get
                Return Me.sBFEDelq121LineCountEverField
            End Get
            Set
                Me.sBFEDelq121LineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121LineCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=337)>
        Public Property SBFEDelq121LoanCount() As String
            Get
                Return Me.sBFEDelq121LoanCountField
            End Get
            Set
                Me.sBFEDelq121LoanCountField = value
                Me.RaisePropertyChanged("SBFEDelq121LoanCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=338)>
        Public Property SBFEDelq121LoanCountEver() As String
            Get
                Return Me.sBFEDelq121LoanCountEverField
            End Get
            Set
                Me.sBFEDelq121LoanCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121LoanCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=339)>
        Public Property SBFEDelq121OELineCount() As String
            Get
                Return Me.sBFEDelq121OELineCountField
            End Get
            Set
                Me.sBFEDelq121OELineCountField = value
                Me.RaisePropertyChanged("SBFEDelq121OELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=340)>
        Public Property SBFEDelq121OELineCountEver() As String
            Get
                Return Me.sBFEDelq121OELineCountEverField
            End Get
            Set
                Me.sBFEDelq121OELineCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121OELineCountEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=341)>
        Public Property SBFEDelq121OtherCount() As String
            Get
                Return Me.sBFEDelq121OtherCountField
            End Get
            Set
                Me.sBFEDelq121OtherCountField = value
                Me.RaisePropertyChanged("SBFEDelq121OtherCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=342)>
        Public Property SBFEDelq121OtherCountEver() As String
            Get
                Return Me.sBFEDelq121OtherCountEverField
            End Get
            Set
                Me.sBFEDelq121OtherCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121OtherCountEver")
            End Set
        End Property

        ''' <summary>
        ''' Last member of the Delq121 group, at Order 343. Order 344 begins the high-delinquency
        ''' values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=343)>
        Public Property SBFEDelq121RevCountEver() As String
            Get
                Return Me.sBFEDelq121RevCountEverField
            End Get
            Set
                Me.sBFEDelq121RevCountEverField = value
                Me.RaisePropertyChanged("SBFEDelq121RevCountEver")
            End Set
        End Property

        ''' <summary>
        ''' First of five HighDelq values at Order 344 to 348. "Open" and "Ever" come before the
        ''' windows.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=344)>
        Public Property SBFEHighDelqOpen() As String
            Get
                Return Me.sBFEHighDelqOpenField
            End Get
            Set
                Me.sBFEHighDelqOpenField = value
                Me.RaisePropertyChanged("SBFEHighDelqOpen")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=345)>
        Public Property SBFEHighDelqEver() As String
            Get
                Return Me.sBFEHighDelqEverField
            End Get
            Set
                Me.sBFEHighDelqEverField = value
                Me.RaisePropertyChanged("SBFEHighDelqEver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=346)>
        Public Property SBFEHighDelq06M() As String
            Get
                Return Me.sBFEHighDelq06MField
            End Get
            Set
                Me.sBFEHighDelq06MField = value
                Me.RaisePropertyChanged("SBFEHighDelq06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=347)>
        Public Property SBFEHighDelq12M() As String
            Get
                Return Me.sBFEHighDelq12MField
            End Get
            Set
                Me.sBFEHighDelq12MField = value
                Me.RaisePropertyChanged("SBFEHighDelq12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=348)>
        Public Property SBFEHighDelq24M() As String
            Get
                Return Me.sBFEHighDelq24MField
            End Get
            Set
                Me.sBFEHighDelq24MField = value
                Me.RaisePropertyChanged("SBFEHighDelq24M")
            End Set
        End Property

        ''' <summary>
        ''' Delinquent amount total. The seven per-type amounts at Order 350 to 356 are not summed
        ''' into it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=349)>
        Public Property SBFEDelqAmt() As String
            Get
                Return Me.sBFEDelqAmtField
            End Get
            Set
                Me.sBFEDelqAmtField = value
                Me.RaisePropertyChanged("SBFEDelqAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=350)>
        Public Property SBFEDelqCardAmt() As String
            Get
                Return Me.sBFEDelqCardAmtField
            End Get
            Set
                Me.sBFEDelqCardAmtField = value
                Me.RaisePropertyChanged("SBFEDelqCardAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=351)>
        Public Property SBFEDelqLeaseAmt() As String
            Get
                Return Me.sBFEDelqLeaseAmtField
            End Get
            Set
                Me.sBFEDelqLeaseAmtField = value
                Me.RaisePropertyChanged("SBFEDelqLeaseAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=352)>
        Public Property SBFEDelqLetterAmt() As String
            Get
                Return Me.sBFEDelqLetterAmtField
            End Get
            Set
                Me.sBFEDelqLetterAmtField = value
                Me.RaisePropertyChanged("SBFEDelqLetterAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=353)>
        Public Property SBFEDelqLineAmt() As String
            Get
                Return Me.sBFEDelqLineAmtField
            End Get
            Set
                Me.sBFEDelqLineAmtField = value
                Me.RaisePropertyChanged("SBFEDelqLineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=354)>
        Public Property SBFEDelqLoanAmt() As String
            Get
                Return Me.sBFEDelqLoanAmtField
            End Get
            Set
                Me.sBFEDelqLoanAmtField = value
                Me.RaisePropertyChanged("SBFEDelqLoanAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=355)>
        Public Property SBFEDelqOELineAmt() As String
            Get
                Return Me.sBFEDelqOELineAmtField
            End Get
            Set
                Me.sBFEDelqOELineAmtField = value
                Me.RaisePropertyChanged("SBFEDelqOELineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=356)>
        Public Property SBFEDelqOtherAmt() As String
            Get
                Return Me.sBFEDelqOtherAmtField
            End Get
            Set
                Me.sBFEDelqOtherAmtField = value
                Me.RaisePropertyChanged("SBFEDelqOtherAmt")
            End Set
        End Property

        ''' <summary>
        ''' The amounts use "Delq01" while the counts use "Delq1". Both spellings are separate
        ''' element names and must stay as they are.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=357)>
        Public Property SBFEDelq01Amt() As String
            Get
                Return Me.sBFEDelq01AmtField
            End Get
            Set
                Me.sBFEDelq01AmtField = value
                Me.RaisePropertyChanged("SBFEDelq01Amt")
            End Set
        End Property

        ''' <summary>
        ''' 06M amount for the Delq01 group. The next element, at Order 359, is the 84M form.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=358)>
        Public Property SBFEDelq01Amt06M() As String
            Get
                Return Me.sBFEDelq01Amt06MField
            End Get
            Set
                Me.sBFEDelq01Amt06MField = value
                Me.RaisePropertyChanged("SBFEDelq01Amt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=359)>
        Public Property SBFEDelq01Amt84M() As String
            Get
                Return Me.sBFEDelq01Amt84MField
            End Get
            Set
                Me.sBFEDelq01Amt84MField = value
                Me.RaisePropertyChanged("SBFEDelq01Amt84M")
            End Set
        End Property

        ''' <summary>
        ''' Percentage text is stored as received, and no scale is fixed here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=360)>
        Public Property SBFEDelq1InstAmtPct() As String
            Get
                Return Me.sBFEDelq1InstAmtPctField
            End Get
            Set
                Me.sBFEDelq1InstAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq1InstAmtPct")
            End Set
        End Property

        ''' <summary>
        ''' The revolving percentage uses "Rev". The pair at Order 360 and 361 are separate texts
        ''' and need not sum to anything.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=361)>
        Public Property SBFEDelq1RevAmtPct() As String
            Get
                Return Me.sBFEDelq1RevAmtPctField
            End Get
            Set
                Me.sBFEDelq1RevAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq1RevAmtPct")
            End Set
        End Property

        ''' <summary>
        ''' The Delq31 amounts at Order 362 to 364 sit far from the Delq31 counts at 280 to 287,
        ''' because the class places all amounts after all counts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=362)>
        Public Property SBFEDelq31Amt() As String
            Get
                Return Me.sBFEDelq31AmtField
            End Get
            Set
                Me.sBFEDelq31AmtField = value
                Me.RaisePropertyChanged("SBFEDelq31Amt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=363)>
        Public Property SBFEDelq31Amt06M() As String
            Get
                Return Me.sBFEDelq31Amt06MField
            End Get
            Set
                Me.sBFEDelq31Amt06MField = value
                Me.RaisePropertyChanged("SBFEDelq31Amt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=364)>
        Public Property SBFEDelq31Amt84M() As String
            Get
                Return Me.sBFEDelq31Amt84MField
            End Get
            Set
                Me.sBFEDelq31Amt84MField = value
                Me.RaisePropertyChanged("SBFEDelq31Amt84M")
            End Set
        End Property

        ''' <summary>
        ''' The Delq61 amounts include Inst and Rev percentages at Order 368 and 369. The Delq121
        ''' amounts repeat this pattern, but the Delq31 and Delq91 amounts do not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=365)>
        Public Property SBFEDelq61Amt() As String
            Get
                Return Me.sBFEDelq61AmtField
            End Get
            Set
                Me.sBFEDelq61AmtField = value
                Me.RaisePropertyChanged("SBFEDelq61Amt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=366)>
        Public Property SBFEDelq61Amt06M() As String
            Get
                Return Me.sBFEDelq61Amt06MField
            End Get
            Set
                Me.sBFEDelq61Amt06MField = value
                Me.RaisePropertyChanged("SBFEDelq61Amt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=367)>
        Public Property SBFEDelq61Amt84M() As String
            Get
                Return Me.sBFEDelq61Amt84MField
            End Get
            Set
                Me.sBFEDelq61Amt84MField = value
                Me.RaisePropertyChanged("SBFEDelq61Amt84M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=368)>
        Public Property SBFEDelq61InstAmtPct() As String
            Get
                Return Me.sBFEDelq61InstAmtPctField
            End Get
            Set
                Me.sBFEDelq61InstAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq61InstAmtPct")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=369)>
        Public Property SBFEDelq61RevAmtPct() As String
            Get
                Return Me.sBFEDelq61RevAmtPctField
            End Get
            Set
                Me.sBFEDelq61RevAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq61RevAmtPct")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=370)>
        Public Property SBFEDelq91Amt() As String
            Get
                Return Me.sBFEDelq91AmtField
            End Get
            Set
                Me.sBFEDelq91AmtField = value
                Me.RaisePropertyChanged("SBFEDelq91Amt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=371)>
        Public Property SBFEDelq91Amt06M() As String
            Get
                Return Me.sBFEDelq91Amt06MField
            End Get
            Set
                Me.sBFEDelq91Amt06MField = value
                Me.RaisePropertyChanged("SBFEDelq91Amt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=372)>
        Public Property SBFEDelq91Amt84M() As String
            Get
                Return Me.sBFEDelq91Amt84MField
            End Get
            Set
                Me.sBFEDelq91Amt84MField = value
                Me.RaisePropertyChanged("SBFEDelq91Amt84M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=373)>
        Public Property SBFEDelq121Amt() As String
            Get
                Return Me.sBFEDelq121AmtField
            End Get
            Set
                Me.sBFEDelq121AmtField = value
                Me.RaisePropertyChanged("SBFEDelq121Amt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=374)>
        Public Property SBFEDelq121Amt06M() As String
            Get
                Return Me.sBFEDelq121Amt06MField
            End Get
            Set
                Me.sBFEDelq121Amt06MField = value
                Me.RaisePropertyChanged("SBFEDelq121Amt06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=375)>
        Public Property SBFEDelq121Amt84M() As String
            Get
                Return Me.sBFEDelq121Amt84MField
            End Get
            Set
                Me.sBFEDelq121Amt84MField = value
                Me.RaisePropertyChanged("SBFEDelq121Amt84M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=376)>
        Public Property SBFEDelq121InstAmtPct() As String
            Get
                Return Me.sBFEDelq121InstAmtPctField
            End Get
            Set
                Me.sBFEDelq121InstAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq121InstAmtPct")
            End Set
        End Property

        ''' <summary>
        ''' Last delinquency value, at Order 377. The charge-off values start at 378.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=377)>
        Public Property SBFEDelq121RevAmtPct() As String
            Get
                Return Me.sBFEDelq121RevAmtPctField
            End Get
            Set
                Me.sBFEDelq121RevAmtPctField = value
                Me.RaisePropertyChanged("SBFEDelq121RevAmtPct")
            End Set
        End Property

        ''' <summary>
        ''' First of sixteen charge-off values at Order 378 to 393. The total count and total amount
        ''' come first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=378)>
        Public Property SBFEChargeoffCount() As String
            Get
                Return Me.sBFEChargeoffCountField
            End Get
            Set
                Me.sBFEChargeoffCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=379)>
        Public Property SBFEChargeoffAmt() As String
            Get
                Return Me.sBFEChargeoffAmtField
            End Get
            Set
                Me.sBFEChargeoffAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffAmt")
            End Set
        End Property

        ''' <summary>
        ''' Per-type charge-off values come in pairs, amount then count, for each type from Card at
        ''' Order 380 to Other at 393.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=380)>
        Public Property SBFEChargeoffCardAmt() As String
            Get
                Return Me.sBFEChargeoffCardAmtField
            End Get
            Set
                Me.sBFEChargeoffCardAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffCardAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=381)>
        Public Property SBFEChargeoffCardCount() As String
            Get
                Return Me.sBFEChargeoffCardCountField
            End Get
            Set
                Me.sBFEChargeoffCardCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffCardCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=382)>
        Public Property SBFEChargeoffLeaseAmt() As String
            Get
                Return Me.sBFEChargeoffLeaseAmtField
            End Get
            Set
                Me.sBFEChargeoffLeaseAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffLeaseAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=383)>
        Public Property SBFEChargeoffLeaseCount() As String
            Get
                Return Me.sBFEChargeoffLeaseCountField
            End Get
            Set
                Me.sBFEChargeoffLeaseCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffLeaseCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=384)>
        Public Property SBFEChargeoffLetterAmt() As String
            Get
                Return Me.sBFEChargeoffLetterAmtField
            End Get
            Set
                Me.sBFEChargeoffLetterAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffLetterAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=385)>
        Public Property SBFEChargeoffLetterCount() As String
            Get
                Return Me.sBFEChargeoffLetterCountField
            End Get
            Set
                Me.sBFEChargeoffLetterCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffLetterCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=386)>
        Public Property SBFEChargeoffLineAmt() As String
            Get
                Return Me.sBFEChargeoffLineAmtField
            End Get
            Set
                Me.sBFEChargeoffLineAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffLineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=387)>
        Public Property SBFEChargeoffLineCount() As String
            Get
                Return Me.sBFEChargeoffLineCountField
            End Get
            Set
                Me.sBFEChargeoffLineCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffLineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=388)>
        Public Property SBFEChargeoffLoanAmt() As String
            Get
                Return Me.sBFEChargeoffLoanAmtField
            End Get
            Set
                Me.sBFEChargeoffLoanAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffLoanAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=389)>
        Public Property SBFEChargeoffLoanCount() As String
            Get
                Return Me.sBFEChargeoffLoanCountField
            End Get
            Set
                Me.sBFEChargeoffLoanCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffLoanCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=390)>
        Public Property SBFEChargeoffOELineAmt() As String
            Get
                Return Me.sBFEChargeoffOELineAmtField
            End Get
            Set
                Me.sBFEChargeoffOELineAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffOELineAmt")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=391)>
        Public Property SBFEChargeoffOELineCount() As String
            Get
                Return Me.sBFEChargeoffOELineCountField
            End Get
            Set
                Me.sBFEChargeoffOELineCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffOELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=392)>
        Public Property SBFEChargeoffOtherAmt() As String
            Get
                Return Me.sBFEChargeoffOtherAmtField
            End Get
            Set
                Me.sBFEChargeoffOtherAmtField = value
                Me.RaisePropertyChanged("SBFEChargeoffOtherAmt")
            End Set
        End Property

        ''' <summary>
        ''' Last charge-off value. Nothing requires the per-type counts to add up to
        ''' SBFEChargeoffCount.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=393)>
        Public Property SBFEChargeoffOtherCount() As String
            Get
                Return Me.sBFEChargeoffOtherCountField
            End Get
            Set
                Me.sBFEChargeoffOtherCountField = value
                Me.RaisePropertyChanged("SBFEChargeoffOtherCount")
            End Set
        End Property

        ''' <summary>
        ''' First of sixteen time values at Order 394 to 409. Newest and NewestClosed come before
        ''' the per-type pairs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=394)>
        Public Property SBFETimeNewest() As String
            Get
                Return Me.sBFETimeNewestField
            End Get
            Set
                Me.sBFETimeNewestField = value
                Me.RaisePropertyChanged("SBFETimeNewest")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=395)>
        Public Property SBFETimeNewestClosed() As String
            Get
                Return Me.sBFETimeNewestClosedField
            End Get
            Set
                Me.sBFETimeNewestClosedField = value
                Me.RaisePropertyChanged("SBFETimeNewestClosed")
            End Set
        End Property

        ''' <summary>
        ''' Per-type time values come in pairs, Newest then Oldest. Nothing keeps Newest from being
        ''' older than Oldest.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=396)>
        Public Property SBFETimeNewestCard() As String
            Get
                Return Me.sBFETimeNewestCardField
            End Get
            Set
                Me.sBFETimeNewestCardField = value
                Me.RaisePropertyChanged("SBFETimeNewestCard")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=397)>
        Public Property SBFETimeOldestCard() As String
            Get
                Return Me.sBFETimeOldestCardField
            End Get
            Set
                Me.sBFETimeOldestCardField = value
                Me.RaisePropertyChanged("SBFETimeOldestCard")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=398)>
        Public Property SBFETimeNewestLease() As String
            Get
                Return Me.sBFETimeNewestLeaseField
            End Get
            Set
                Me.sBFETimeNewestLeaseField = value
                Me.RaisePropertyChanged("SBFETimeNewestLease")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=399)>
        Public Property SBFETimeOldestLease() As String
            Get
                Return Me.sBFETimeOldestLeaseField
            End Get
            Set
                Me.sBFETimeOldestLeaseField = value
                Me.RaisePropertyChanged("SBFETimeOldestLease")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=400)>
        Public Property SBFETimeNewestLetter() As String
            Get
                Return Me.sBFETimeNewestLetterField
            End Get
            Set
                Me.sBFETimeNewestLetterField = value
                Me.RaisePropertyChanged("SBFETimeNewestLetter")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=401)>
        Public Property SBFETimeOldestLetter() As String
            Get
                Return Me.sBFETimeOldestLetterField
            End Get
            Set
                Me.sBFETimeOldestLetterField = value
                Me.RaisePropertyChanged("SBFETimeOldestLetter")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=402)>
        Public Property SBFETimeNewestLine() As String
            Get
                Return Me.sBFETimeNewestLineField
            End Get
            Set
                Me.sBFETimeNewestLineField = value
                Me.RaisePropertyChanged("SBFETimeNewestLine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=403)>
        Public Property SBFETimeOldestLine() As String
            Get
                Return Me.sBFETimeOldestLineField
            End Get
            Set
                Me.sBFETimeOldestLineField = value
                Me.RaisePropertyChanged("SBFETimeOldestLine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=404)>
        Public Property SBFETimeNewestLoan() As String
            Get
                Return Me.sBFETimeNewestLoanField
            End Get
            Set
                Me.sBFETimeNewestLoanField = value
                Me.RaisePropertyChanged("SBFETimeNewestLoan")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=405)>
        Public Property SBFETimeOldestLoan() As String
            Get
                Return Me.sBFETimeOldestLoanField
            End Get
            Set
                Me.sBFETimeOldestLoanField = value
                Me.RaisePropertyChanged("SBFETimeOldestLoan")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=406)>
        Public Property SBFETimeNewestOELine() As String
            Get
                Return Me.sBFETimeNewestOELineField
            End Get
            Set
                Me.sBFETimeNewestOELineField = value
                Me.RaisePropertyChanged("SBFETimeNewestOELine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=407)>
        Public Property SBFETimeOldestOELine() As String
            Get
                Return Me.sBFETimeOldestOELineField
            End Get
            Set
                Me.sBFETimeOldestOELineField = value
                Me.RaisePropertyChanged("SBFETimeOldestOELine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=408)>
        Public Property SBFETimeNewestOther() As String
            Get
                Return Me.sBFETimeNewestOtherField
            End Get
            Set
                Me.sBFETimeNewestOtherField = value
                Me.RaisePropertyChanged("SBFETimeNewestOther")
            End Set
        End Property

        ''' <summary>
        ''' Last time value, at Order 409. The utilization values begin at 410.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=409)>
        Public Property SBFETimeOldestOther() As String
            Get
                Return Me.sBFETimeOldestOtherField
            End Get
            Set
                Me.sBFETimeOldestOtherField = value
                Me.RaisePropertyChanged("SBFETimeOldestOther")
            End Set
        End Property

        ''' <summary>
        ''' Utilization text is stored as received, with no range or scale enforced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=410)>
        Public Property SBFEAvgUtil06M() As String
            Get
                Return Me.sBFEAvgUtil06MField
            End Get
            Set
                Me.sBFEAvgUtil06MField = value
                Me.RaisePropertyChanged("SBFEAvgUtil06M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=411)>
        Public Property SBFEAvgUtil12M() As String
            Get
                Return Me.sBFEAvgUtil12MField
            End Get
            Set
                Me.sBFEAvgUtil12MField = value
                Me.RaisePropertyChanged("SBFEAvgUtil12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=412)>
        Public Property SBFEAvgUtil24M() As String
            Get
                Return Me.sBFEAvgUtil24MField
            End Get
            Set
                Me.sBFEAvgUtil24MField = value
                Me.RaisePropertyChanged("SBFEAvgUtil24M")
            End Set
        End Property

        ''' <summary>
        ''' The 36M window appears among the utilization averages, and each window is its own
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=413)>
        Public Property SBFEAvgUtil36M() As String
            Get
                Return Me.sBFEAvgUtil36MField
            End Get
            Set
                Me.sBFEAvgUtil36MField = value
                Me.RaisePropertyChanged("SBFEAvgUtil36M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=414)>
        Public Property SBFEAvgUtil84M() As String
            Get
                Return Me.sBFEAvgUtil84MField
            End Get
            Set
                Me.sBFEAvgUtil84MField = value
                Me.RaisePropertyChanged("SBFEAvgUtil84M")
            End Set
        End Property

        ''' <summary>
        ''' The card values at Order 415 to 419 start with the available amount, then Util75, then
        ''' the two windows and the current value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=415)>
        Public Property SBFEAvailableCurrentCard() As String
            Get
                Return Me.sBFEAvailableCurrentCardField
            End Get
            Set
                Me.sBFEAvailableCurrentCardField = value
                Me.RaisePropertyChanged("SBFEAvailableCurrentCard")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=416)>
        Public Property SBFEUtil75CardCount() As String
            Get
                Return Me.sBFEUtil75CardCountField
            End Get
            Set
                Me.sBFEUtil75CardCountField = value
                Me.RaisePropertyChanged("SBFEUtil75CardCount")
            End Set
        End Property

        ''' <summary>
        ''' Here the type comes before the window, as in UtilCard12M, while the current value puts
        ''' "Current" first, as in UtilCurrentCard. Each name is literal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=417)>
        Public Property SBFEUtilCard12M() As String
            Get
                Return Me.sBFEUtilCard12MField
            End Get
            Set
                Me.sBFEUtilCard12MField = value
                Me.RaisePropertyChanged("SBFEUtilCard12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=418)>
        Public Property SBFEUtilCard24M() As String
            Get
                Return Me.sBFEUtilCard24MField
            End Get
            Set
                Me.sBFEUtilCard24MField = value
                Me.RaisePropertyChanged("SBFEUtilCard24M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=419)>
        Public Property SBFEUtilCurrentCard() As String
            Get
                Return Me.sBFEUtilCurrentCardField
            End Get
            Set
                Me.sBFEUtilCurrentCardField = value
                Me.RaisePropertyChanged("SBFEUtilCurrentCard")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=420)>
        Public Property SBFEAvailableCurrentLine() As String
            Get
                Return Me.sBFEAvailableCurrentLineField
            End Get
            Set
                Me.sBFEAvailableCurrentLineField = value
                Me.RaisePropertyChanged("SBFEAvailableCurrentLine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=421)>
        Public Property SBFEUtil75LineCount() As String
            Get
                Return Me.sBFEUtil75LineCountField
            End Get
            Set
                Me.sBFEUtil75LineCountField = value
                Me.RaisePropertyChanged("SBFEUtil75LineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=422)>
        Public Property SBFEUtilCurrentLine() As String
            Get
                Return Me.sBFEUtilCurrentLineField
            End Get
            Set
                Me.sBFEUtilCurrentLineField = value
                Me.RaisePropertyChanged("SBFEUtilCurrentLine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=423)>
        Public Property SBFEUtilLine12M() As String
            Get
                Return Me.sBFEUtilLine12MField
            End Get
            Set
                Me.sBFEUtilLine12MField = value
                Me.RaisePropertyChanged("SBFEUtilLine12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=424)>
        Public Property SBFEUtilLine24M() As String
            Get
                Return Me.sBFEUtilLine24MField
            End Get
            Set
                Me.sBFEUtilLine24MField = value
                Me.RaisePropertyChanged("SBFEUtilLine24M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=425)>
        Public Property SBFEAvailableCurrentOELine() As String
            Get
                Return Me.sBFEAvailableCurrentOELineField
            End Get
            Set
                Me.sBFEAvailableCurrentOELineField = value
                Me.RaisePropertyChanged("SBFEAvailableCurrentOELine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=426)>
        Public Property SBFEUtil75OELineCount() As String
            Get
                Return Me.sBFEUtil75OELineCountField
            End Get
            Set
                Me.sBFEUtil75OELineCountField = value
                Me.RaisePropertyChanged("SBFEUtil75OELineCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=427)>
        Public Property SBFEUtilCurrentOELine() As String
            Get
                Return Me.sBFEUtilCurrentOELineField
            End Get
            Set
                Me.sBFEUtilCurrentOELineField = value
                Me.RaisePropertyChanged("SBFEUtilCurrentOELine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=428)>
        Public Property SBFEUtilOELine12M() As String
            Get
                Return Me.sBFEUtilOELine12MField
            End Get
            Set
                Me.sBFEUtilOELine12MField = value
                Me.RaisePropertyChanged("SBFEUtilOELine12M")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=429)>
        Public Property SBFEUtilOELine24M() As String
            Get
                Return Me.sBFEUtilOELine24MField
            End Get
            Set
                Me.sBFEUtilOELine24MField = value
                Me.RaisePropertyChanged("SBFEUtilOELine24M")
            End Set
        End Property

        ''' <summary>
        ''' The revolving group at Order 430 to 434 closes the class, and its element names spell
        ''' "Revolving" in full.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=430)>
        Public Property SBFEAvailableCurrentRevolving() As String
            Get
                Return Me.sBFEAvailableCurrentRevolvingField
            End Get
            Set
                Me.sBFEAvailableCurrentRevolvingField = value
                Me.RaisePropertyChanged("SBFEAvailableCurrentRevolving")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=431)>
        Public Property SBFEUtil75RevolvingCount() As String
            Get
                Return Me.sBFEUtil75RevolvingCountField
            End Get
            Set
                Me.sBFEUtil75RevolvingCountField = value
                Me.RaisePropertyChanged("SBFEUtil75RevolvingCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=432)>
        Public Property SBFEUtilCurrentRevolving() As String
            Get
                Return Me.sBFEUtilCurrentRevolvingField
            End Get
            Set
                Me.sBFEUtilCurrentRevolvingField = value
                Me.RaisePropertyChanged("SBFEUtilCurrentRevolving")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=433)>
        Public Property SBFEUtilRevolving12M() As String
            Get
                Return Me.sBFEUtilRevolving12MField
            End Get
            Set
                Me.sBFEUtilRevolving12MField = value
                Me.RaisePropertyChanged("SBFEUtilRevolving12M")
            End Set
        End Property

        ''' <summary>
        ''' This has the highest Order value, 434, and the values run from 0 to 434 without gaps. An
        ''' element added at the end takes 435. One inserted between 96 and 97 means moving the 338
        ''' properties from 97 through 434 up by one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=434)>
        Public Property SBFEUtilRevolving24M() As String
            Get
                ' Returns the last property's text. Under SerializableAttribute, a binary
                ' formatter stores every instance field, including the hidden delegate field
                ' behind PropertyChanged, so attached handler objects are serialized along with
                ' the record.
                Return Me.sBFEUtilRevolving24MField
            End Get
            Set
                Me.sBFEUtilRevolving24MField = value
                ' The final notice. Like every setter here, it passes a literal name, and this
                ' literal equals the declared property name exactly.
                Me.RaisePropertyChanged("SBFEUtilRevolving24M")
            End Set
        End Property

        ''' <summary>
        ''' Handlers run synchronously inside each setter. Because the field is stored before the
        ''' event is raised, a handler that throws leaves the new value in place while the exception
        ''' reaches the caller of the setter.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is Protected so a derived class can raise notices for its own members. The name
        ''' goes out unchecked, so it must equal the property name exactly, or listeners that match
        ''' on the string ignore the notice.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Each call builds new event args with Me as the sender.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
