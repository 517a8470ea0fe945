' Defines XML-serializable data classes for parts of a credit report result: a summary of accounts
' and amounts, a subject section with identities and addresses, a search section with a subject,
' spouse and two addresses, and an alert or error record. XmlSerializer maps each public property
' to an element in the namespace given by the XmlType attribute, and it reads and writes values
' through the property getters and setters. An optional value-typed property is paired with an
' XmlIgnore'd Specified flag. The serializer checks that flag before writing the element and sets
' it to True when it reads the element, so code that builds a report must set the flag along with
' the value. Every setter stores its value and then raises PropertyChanged with the property's
' name, so listeners hear about each assignment.
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

  '''<summary>
  '''Summary data on all the accounts and currency data referencing all accounts
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
  Partial Public Class InsNCFCreditReportSummary
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Date fields in this class have no Specified companion, so XmlSerializer always writes
      ''' them. If a document lacks the element, the field keeps the Date default of midnight, 1
      ''' January of year 1, and there is no flag to tell that case apart from a real value.
      ''' </summary>
      Private dateCreditFileEstbedField As Date
      
      Private oldestOpeningDateOfTradeField As Date
      
      Private latestReportingDateOfTradeField As Date
      
      Private dateOfLatestFileActivityField As Date
      
      ''' <summary>
      ''' Stands for a yes-or-no answer that may be absent. False here is only meaningful when the
      ''' matching Specified field is True.
      ''' </summary>
      Private reportIncludesBankruptciesField As Boolean
      
      ''' <summary>
      ''' False, the default, makes the serializer omit the ReportIncludesBankruptcies element even
      ''' if the value is True. Reading a document that has the element turns this to True.
      ''' </summary>
      Private reportIncludesBankruptciesFieldSpecified As Boolean
      
      Private dateOfLatestBankruptcyv1Field As Date
      
      Private reportIncludesPublicRecordsField As Boolean
      
      Private reportIncludesPublicRecordsFieldSpecified As Boolean
      
      Private reportIncldsCollectionItemsField As Boolean
      
      Private reportIncldsCollectionItemsFieldSpecified As Boolean
      
      Private rptIncludesConsumerStmntsField As Boolean
      
      Private rptIncludesConsumerStmntsFieldSpecified As Boolean
      
      ''' <summary>
      ''' Paired with the high amount below, but neither setter compares the two, so nothing here
      ''' keeps the low amount at or below the high one.
      ''' </summary>
      Private highCreditRangeLowAmountField As Integer
      
      Private highCreditRangeLowAmountFieldSpecified As Boolean
      
      Private highCreditRangeHighAmountField As Integer
      
      Private highCreditRangeHighAmountFieldSpecified As Boolean
      
      Private totalNumberOfTradeLinesField As Integer
      
      Private totalNumberOfTradeLinesFieldSpecified As Boolean
      
      ''' <summary>
      ''' A null array makes the serializer leave out the whole wrapper element. An empty array is
      ''' written as an empty wrapper element instead, so consumers may see a difference between the
      ''' two.
      ''' </summary>
      Private currentStatusAccountsField() As InsStatusAccount
      
      ''' <summary>
      ''' Kept separate from the current accounts; the two arrays serialize under different item
      ''' element names, so moving an account between them changes the XML it produces.
      ''' </summary>
      Private historyStatusAccountsField() As InsStatusAccount
      
      Private highCreditTotalRevolvingField As Integer
      
      Private highCreditTotalRevolvingFieldSpecified As Boolean
      
      Private highCreditOpenendedField As Integer
      
      Private highCreditOpenendedFieldSpecified As Boolean
      
      Private highCreditInstallmentField As Integer
      
      Private highCreditInstallmentFieldSpecified As Boolean
      
      Private amountOwedTotalRevolvingField As Integer
      
      Private amountOwedTotalRevolvingFieldSpecified As Boolean
      
      Private amountOwedTotalOpenendedField As Integer
      
      Private amountOwedTotalOpenendedFieldSpecified As Boolean
      
      Private amountOwedTotalInstallmentField As Integer
      
      Private amountOwedTotalInstallmentFieldSpecified As Boolean
      
      Private pastDueTotalRevolvingField As Integer
      
      Private pastDueTotalRevolvingFieldSpecified As Boolean
      
      Private pastDueTotalOpenendedField As Integer
      
      Private pastDueTotalOpenendedFieldSpecified As Boolean
      
      Private pastDueTotalInstallmentField As Integer
      
      Private pastDueTotalInstallmentFieldSpecified As Boolean
      
      ''' <summary>
      ''' An Integer defaults to 0, so the Specified flag below is the only way to tell a reported
      ''' count of zero from a count that was not sent.
      ''' </summary>
      Private ninetydayInquiryHistoryCountField As Integer
      
      Private ninetydayInquiryHistoryCountFieldSpecified As Boolean
      
      ''' <summary>
      ''' Has no Specified companion, unlike the count above it. A date is written even when the
      ''' count is left out, and an absent date comes back as the Date default.
      ''' </summary>
      Private ninetydayInquiryHistoryDateField As Date
      
      Private numberOfRevolvingAccountsField As Integer
      
      Private numberOfRevolvingAccountsFieldSpecified As Boolean
      
      Private numberOfOpenendedAccountsField As Integer
      
      Private numberOfOpenendedAccountsFieldSpecified As Boolean
      
      Private numberOfInstallmentAccountsField As Integer
      
      Private numberOfInstallmentAccountsFieldSpecified As Boolean
      
      ''' <summary>
      ''' The setter has no equality check, so assigning the same date again still raises
      ''' PropertyChanged. Listeners that do work on each event will run it again.
      ''' </summary>
      Public Property DateCreditFileEstbed() As Date
          Get
              Return Me.dateCreditFileEstbedField
          End Get
          Set
              ' The field is assigned before the event fires, so a handler that reads the property
              ' sees the new value.
              Me.dateCreditFileEstbedField = value
              ' The string must match the property name exactly; bindings look up the property by
              ' this text, so renaming the property without editing the literal silently breaks
              ' change notification.
              Me.RaisePropertyChanged("DateCreditFileEstbed")
          End Set
      End Property
      
      Public Property OldestOpeningDateOfTrade() As Date
          Get
              Return Me.oldestOpeningDateOfTradeField
          End Get
          Set
              Me.oldestOpeningDateOfTradeField = value
              Me.RaisePropertyChanged("OldestOpeningDateOfTrade")
          End Set
      End Property
      
      Public Property LatestReportingDateOfTrade() As Date
          Get
              Return Me.latestReportingDateOfTradeField
          End Get
          Set
              Me.latestReportingDateOfTradeField = value
              Me.RaisePropertyChanged("LatestReportingDateOfTrade")
          End Set
      End Property
      
      Public Property DateOfLatestFileActivity() As Date
          Get
              Return Me.dateOfLatestFileActivityField
          End Get
          Set
              Me.dateOfLatestFileActivityField = value
              Me.RaisePropertyChanged("DateOfLatestFileActivity")
          End Set
      End Property
      
      Public Property ReportIncludesBankruptcies() As Boolean
          Get
              Return Me.reportIncludesBankruptciesField
          End Get
          Set
              Me.reportIncludesBankruptciesField = value
              Me.RaisePropertyChanged("ReportIncludesBankruptcies")
          End Set
      End Property
      
      ''' <summary>
      ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still finds it by its name
      ''' pattern, the property name plus Specified, so renaming either half breaks the pairing.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ReportIncludesBankruptciesSpecified() As Boolean
          Get
              Return Me.reportIncludesBankruptciesFieldSpecified
          End Get
          Set
              ' Setting the flag does not touch the stored value, and setting the value does not
              ' set the flag. A caller that changes both gets two separate PropertyChanged events,
              ' one per property name.
              Me.reportIncludesBankruptciesFieldSpecified = value
              Me.RaisePropertyChanged("ReportIncludesBankruptciesSpecified")
          End Set
      End Property
      
      Public Property DateOfLatestBankruptcyv1() As Date
          Get
              Return Me.dateOfLatestBankruptcyv1Field
          End Get
          Set
              Me.dateOfLatestBankruptcyv1Field = value
              Me.RaisePropertyChanged("DateOfLatestBankruptcyv1")
          End Set
      End Property
      
      Public Property ReportIncludesPublicRecords() As Boolean
          Get
              Return Me.reportIncludesPublicRecordsField
          End Get
          Set
              Me.reportIncludesPublicRecordsField = value
              Me.RaisePropertyChanged("ReportIncludesPublicRecords")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ReportIncludesPublicRecordsSpecified() As Boolean
          Get
              Return Me.reportIncludesPublicRecordsFieldSpecified
          End Get
          Set
              Me.reportIncludesPublicRecordsFieldSpecified = value
              Me.RaisePropertyChanged("ReportIncludesPublicRecordsSpecified")
          End Set
      End Property
      
      Public Property ReportIncldsCollectionItems() As Boolean
          Get
              Return Me.reportIncldsCollectionItemsField
          End Get
          Set
              Me.reportIncldsCollectionItemsField = value
              Me.RaisePropertyChanged("ReportIncldsCollectionItems")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ReportIncldsCollectionItemsSpecified() As Boolean
          Get
              Return Me.reportIncldsCollectionItemsFieldSpecified
          End Get
          Set
              Me.reportIncldsCollectionItemsFieldSpecified = value
              Me.RaisePropertyChanged("ReportIncldsCollectionItemsSpecified")
          End Set
      End Property
      
      Public Property RptIncludesConsumerStmnts() As Boolean
          Get
              Return Me.rptIncludesConsumerStmntsField
          End Get
          Set
              Me.rptIncludesConsumerStmntsField = value
              Me.RaisePropertyChanged("RptIncludesConsumerStmnts")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property RptIncludesConsumerStmntsSpecified() As Boolean
          Get
              Return Me.rptIncludesConsumerStmntsFieldSpecified
          End Get
          Set
              Me.rptIncludesConsumerStmntsFieldSpecified = value
              Me.RaisePropertyChanged("RptIncludesConsumerStmntsSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' To send a low amount of 500, set this to 500 and HighCreditRangeLowAmountSpecified to
      ''' True. With the flag left False the element is dropped, and a reader gets 0 with its flag
      ''' False.
      ''' </summary>
      Public Property HighCreditRangeLowAmount() As Integer
          Get
              Return Me.highCreditRangeLowAmountField
          End Get
          Set
              Me.highCreditRangeLowAmountField = value
              Me.RaisePropertyChanged("HighCreditRangeLowAmount")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property HighCreditRangeLowAmountSpecified() As Boolean
          Get
              Return Me.highCreditRangeLowAmountFieldSpecified
          End Get
          Set
              Me.highCreditRangeLowAmountFieldSpecified = value
              Me.RaisePropertyChanged("HighCreditRangeLowAmountSpecified")
          End Set
      End Property
      
      Public Property HighCreditRangeHighAmount() As Integer
          Get
              Return Me.highCreditRangeHighAmountField
          End Get
          Set
              Me.highCreditRangeHighAmountField = value
              Me.RaisePropertyChanged("HighCreditRangeHighAmount")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property HighCreditRangeHighAmountSpecified() As Boolean
          Get
              Return Me.highCreditRangeHighAmountFieldSpecified
          End Get
          Set
              Me.highCreditRangeHighAmountFieldSpecified = value
              Me.RaisePropertyChanged("HighCreditRangeHighAmountSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Worked case: a reply containing 12 trade lines sets this to 12 and
      ''' TotalNumberOfTradeLinesSpecified to True. A reply without the element leaves 0 and False,
      ''' which is how absent is told apart from a real count of zero.
      ''' </summary>
      Public Property TotalNumberOfTradeLines() As Integer
          Get
              Return Me.totalNumberOfTradeLinesField
          End Get
          Set
              Me.totalNumberOfTradeLinesField = value
              Me.RaisePropertyChanged("TotalNumberOfTradeLines")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property TotalNumberOfTradeLinesSpecified() As Boolean
          Get
              Return Me.totalNumberOfTradeLinesFieldSpecified
          End Get
          Set
              Me.totalNumberOfTradeLinesFieldSpecified = value
              Me.RaisePropertyChanged("TotalNumberOfTradeLinesSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Each array entry becomes a CurrentStatusAccount element inside a CurrentStatusAccounts
      ''' wrapper. IsNullable False means a null entry is not written as an xsi:nil element.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("CurrentStatusAccount", IsNullable:=false)>  _
      Public Property CurrentStatusAccounts() As InsStatusAccount()
          Get
              Return Me.currentStatusAccountsField
          End Get
          Set
              ' Arrays are reference types, so this keeps the caller's array rather than a copy.
              ' Changing one of its entries later changes what this object serializes, and it
              ' raises no PropertyChanged.
              Me.currentStatusAccountsField = value
              Me.RaisePropertyChanged("CurrentStatusAccounts")
          End Set
      End Property
      
      ''' <summary>
      ''' Same wrapper-and-item layout as the current accounts, with HistoryStatusAccount as the
      ''' item element name.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("HistoryStatusAccount", IsNullable:=false)>  _
      Public Property HistoryStatusAccounts() As InsStatusAccount()
          Get
              Return Me.historyStatusAccountsField
          End Get
          Set
              Me.historyStatusAccountsField = value
              Me.RaisePropertyChanged("HistoryStatusAccounts")
          End Set
      End Property
      
      ''' <summary>
      ''' This and the other revolving, open-ended and installment totals below are independent
      ''' Integer fields. No code here adds them up or checks them against the account arrays or
      ''' counts.
      ''' </summary>
      Public Property HighCreditTotalRevolving() As Integer
          Get
              Return Me.highCreditTotalRevolvingField
          End Get
          Set
              Me.highCreditTotalRevolvingField = value
              Me.RaisePropertyChanged("HighCreditTotalRevolving")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property HighCreditTotalRevolvingSpecified() As Boolean
          Get
              Return Me.highCreditTotalRevolvingFieldSpecified
          End Get
          Set
              Me.highCreditTotalRevolvingFieldSpecified = value
              Me.RaisePropertyChanged("HighCreditTotalRevolvingSpecified")
          End Set
      End Property
      
      Public Property HighCreditOpenended() As Integer
          Get
              Return Me.highCreditOpenendedField
          End Get
          Set
              Me.highCreditOpenendedField = value
              Me.RaisePropertyChanged("HighCreditOpenended")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property HighCreditOpenendedSpecified() As Boolean
          Get
              Return Me.highCreditOpenendedFieldSpecified
          End Get
          Set
              Me.highCreditOpenendedFieldSpecified = value
              Me.RaisePropertyChanged("HighCreditOpenendedSpecified")
          End Set
      End Property
      
      Public Property HighCreditInstallment() As Integer
          Get
              Return Me.highCreditInstallmentField
          End Get
          Set
              Me.highCreditInstallmentField = value
              Me.RaisePropertyChanged("HighCreditInstallment")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property HighCreditInstallmentSpecified() As Boolean
          Get
              Return Me.highCreditInstallmentFieldSpecified
          End Get
          Set
              Me.highCreditInstallmentFieldSpecified = value
              Me.RaisePropertyChanged("HighCreditInstallmentSpecified")
          End Set
      End Property
      
      Public Property AmountOwedTotalRevolving() As Integer
          Get
              Return Me.amountOwedTotalRevolvingField
          End Get
          Set
              Me.amountOwedTotalRevolvingField = value
              Me.RaisePropertyChanged("AmountOwedTotalRevolving")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property AmountOwedTotalRevolvingSpecified() As Boolean
          Get
              Return Me.amountOwedTotalRevolvingFieldSpecified
          End Get
          Set
              Me.amountOwedTotalRevolvingFieldSpecified = value
              Me.RaisePropertyChanged("AmountOwedTotalRevolvingSpecified")
          End Set
      End Property
      
      Public Property AmountOwedTotalOpenended() As Integer
          Get
              Return Me.amountOwedTotalOpenendedField
          End Get
          Set
              Me.amountOwedTotalOpenendedField = value
              Me.RaisePropertyChanged("AmountOwedTotalOpenended")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property AmountOwedTotalOpenendedSpecified() As Boolean
          Get
              Return Me.amountOwedTotalOpenendedFieldSpecified
          End Get
          Set
              Me.amountOwedTotalOpenendedFieldSpecified = value
              Me.RaisePropertyChanged("AmountOwedTotalOpenendedSpecified")
          End Set
      End Property
      
      Public Property AmountOwedTotalInstallment() As Integer
          Get
              Return Me.amountOwedTotalInstallmentField
          End Get
          Set
              Me.amountOwedTotalInstallmentField = value
              Me.RaisePropertyChanged("AmountOwedTotalInstallment")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property AmountOwedTotalInstallmentSpecified() As Boolean
          Get
              Return Me.amountOwedTotalInstallmentFieldSpecified
          End Get
          Set
              Me.amountOwedTotalInstallmentFieldSpecified = value
              Me.RaisePropertyChanged("AmountOwedTotalInstallmentSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Past-due totals follow the same pattern as the amounts owed: a zero value is only sent
      ''' when the matching Specified flag is True.
      ''' </summary>
      Public Property PastDueTotalRevolving() As Integer
          Get
              Return Me.pastDueTotalRevolvingField
          End Get
          Set
              Me.pastDueTotalRevolvingField = value
              Me.RaisePropertyChanged("PastDueTotalRevolving")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property PastDueTotalRevolvingSpecified() As Boolean
          Get
              Return Me.pastDueTotalRevolvingFieldSpecified
          End Get
          Set
              Me.pastDueTotalRevolvingFieldSpecified = value
              Me.RaisePropertyChanged("PastDueTotalRevolvingSpecified")
          End Set
      End Property
      
      Public Property PastDueTotalOpenended() As Integer
          Get
              Return Me.pastDueTotalOpenendedField
          End Get
          Set
              Me.pastDueTotalOpenendedField = value
              Me.RaisePropertyChanged("PastDueTotalOpenended")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property PastDueTotalOpenendedSpecified() As Boolean
          Get
              Return Me.pastDueTotalOpenendedFieldSpecified
          End Get
          Set
              Me.pastDueTotalOpenendedFieldSpecified = value
              Me.RaisePropertyChanged("PastDueTotalOpenendedSpecified")
          End Set
      End Property
      
      Public Property PastDueTotalInstallment() As Integer
          Get
              Return Me.pastDueTotalInstallmentField
          End Get
          Set
              Me.pastDueTotalInstallmentField = value
              Me.RaisePropertyChanged("PastDueTotalInstallment")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property PastDueTotalInstallmentSpecified() As Boolean
          Get
              Return Me.pastDueTotalInstallmentFieldSpecified
          End Get
          Set
              Me.pastDueTotalInstallmentFieldSpecified = value
              Me.RaisePropertyChanged("PastDueTotalInstallmentSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Setting only the count while its flag stays False leaves the count out of the XML, but the
      ''' date below is still written.
      ''' </summary>
      Public Property NinetydayInquiryHistoryCount() As Integer
          Get
              Return Me.ninetydayInquiryHistoryCountField
          End Get
          Set
              Me.ninetydayInquiryHistoryCountField = value
              Me.RaisePropertyChanged("NinetydayInquiryHistoryCount")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NinetydayInquiryHistoryCountSpecified() As Boolean
          Get
              Return Me.ninetydayInquiryHistoryCountFieldSpecified
          End Get
          Set
              Me.ninetydayInquiryHistoryCountFieldSpecified = value
              Me.RaisePropertyChanged("NinetydayInquiryHistoryCountSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' With no Specified pair, the Date default is written whenever no date is set.
      ''' </summary>
      Public Property NinetydayInquiryHistoryDate() As Date
          Get
              Return Me.ninetydayInquiryHistoryDateField
          End Get
          Set
              Me.ninetydayInquiryHistoryDateField = value
              Me.RaisePropertyChanged("NinetydayInquiryHistoryDate")
          End Set
      End Property
      
      ''' <summary>
      ''' The three account counts each carry their own flag, so one can be sent while the others
      ''' are left out.
      ''' </summary>
      Public Property NumberOfRevolvingAccounts() As Integer
          Get
              Return Me.numberOfRevolvingAccountsField
          End Get
          Set
              Me.numberOfRevolvingAccountsField = value
              Me.RaisePropertyChanged("NumberOfRevolvingAccounts")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NumberOfRevolvingAccountsSpecified() As Boolean
          Get
              Return Me.numberOfRevolvingAccountsFieldSpecified
          End Get
          Set
              Me.numberOfRevolvingAccountsFieldSpecified = value
              Me.RaisePropertyChanged("NumberOfRevolvingAccountsSpecified")
          End Set
      End Property
      
      Public Property NumberOfOpenendedAccounts() As Integer
          Get
              Return Me.numberOfOpenendedAccountsField
          End Get
          Set
              Me.numberOfOpenendedAccountsField = value
              Me.RaisePropertyChanged("NumberOfOpenendedAccounts")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NumberOfOpenendedAccountsSpecified() As Boolean
          Get
              Return Me.numberOfOpenendedAccountsFieldSpecified
          End Get
          Set
              Me.numberOfOpenendedAccountsFieldSpecified = value
              Me.RaisePropertyChanged("NumberOfOpenendedAccountsSpecified")
          End Set
      End Property
      
      Public Property NumberOfInstallmentAccounts() As Integer
          Get
              Return Me.numberOfInstallmentAccountsField
          End Get
          Set
              Me.numberOfInstallmentAccountsField = value
              Me.RaisePropertyChanged("NumberOfInstallmentAccounts")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NumberOfInstallmentAccountsSpecified() As Boolean
          Get
              Return Me.numberOfInstallmentAccountsFieldSpecified
          End Get
          Set
              Me.numberOfInstallmentAccountsFieldSpecified = value
              Me.RaisePropertyChanged("NumberOfInstallmentAccountsSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Declared separately in each class of this namespace; a listener subscribes per instance
      ''' and hears only that object's property changes.
      ''' </summary>
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null check is
      ''' needed. Handlers run synchronously on the setter's thread, and an exception thrown by a
      ''' handler leaves the setter after the field has already changed.
      ''' </summary>
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
  Partial Public Class InsNCFSubjectInfoSection
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The subject and spouse are single references with no Specified flag; a null value makes
      ''' the serializer leave out the element.
      ''' </summary>
      Private subjectField As ResultSubject
      
      Private spouseField As ResultSubject
      
      ''' <summary>
      ''' A null array leaves out the Aliases element entirely, while an empty array writes an empty
      ''' Aliases element.
      ''' </summary>
      Private aliasesField() As ResultSubject
      
      Private formerIdentitiesField() As ResultSubject
      
      ''' <summary>
      ''' The current address is a single value, whereas former addresses are a list; code that
      ''' reads this section must handle a null current address and a null or empty former list on
      ''' their own.
      ''' </summary>
      Private currentAddressField As AddressType
      
      Private formerAddressesField() As AddressType
      
      ''' <summary>
      ''' The setter does not check for null, so assigning Nothing clears the subject and still
      ''' raises PropertyChanged.
      ''' </summary>
      Public Property Subject() As ResultSubject
          Get
              Return Me.subjectField
          End Get
          Set
              Me.subjectField = value
              Me.RaisePropertyChanged("Subject")
          End Set
      End Property
      
      Public Property Spouse() As ResultSubject
          Get
              Return Me.spouseField
          End Get
          Set
              Me.spouseField = value
              Me.RaisePropertyChanged("Spouse")
          End Set
      End Property
      
      ''' <summary>
      ''' Each alias is written as an Alias element inside an Aliases wrapper; null entries are not
      ''' written as nil elements because IsNullable is False.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("Alias", IsNullable:=false)>  _
      Public Property Aliases() As ResultSubject()
          Get
              Return Me.aliasesField
          End Get
          Set
              Me.aliasesField = value
              Me.RaisePropertyChanged("Aliases")
          End Set
      End Property
      
      ''' <summary>
      ''' Former identities share the ResultSubject type with aliases but go under their own
      ''' FormerIdentity item name, so the two lists stay apart in the XML.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("FormerIdentity", IsNullable:=false)>  _
      Public Property FormerIdentities() As ResultSubject()
          Get
              Return Me.formerIdentitiesField
          End Get
          Set
              Me.formerIdentitiesField = value
              Me.RaisePropertyChanged("FormerIdentities")
          End Set
      End Property
      
      Public Property CurrentAddress() As AddressType
          Get
              Return Me.currentAddressField
          End Get
          Set
              Me.currentAddressField = value
              Me.RaisePropertyChanged("CurrentAddress")
          End Set
      End Property
      
      ''' <summary>
      ''' Each entry is written as a FormerAddress element inside a FormerAddresses wrapper. The
      ''' serializer assigns the whole array through this setter, so one PropertyChanged is raised
      ''' for the list rather than one per address.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("FormerAddress", IsNullable:=false)>  _
      Public Property FormerAddresses() As AddressType()
          Get
              Return Me.formerAddressesField
          End Get
          Set
              Me.formerAddressesField = value
              Me.RaisePropertyChanged("FormerAddresses")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Each class has its own copy of this helper. Calling it with a name that is not one of this
      ''' class's property names still raises the event, and a listener would receive that unknown
      ''' name.
      ''' </summary>
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
  Partial Public Class InsNCFSearchInfoSection
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' This section has the same subject, spouse and current address as the subject info section,
      ''' but only one former address rather than a list, so the two classes cannot be swapped for
      ''' each other without loss.
      ''' </summary>
      Private subjectField As ResultSubject
      
      Private spouseField As ResultSubject
      
      Private currentAddressField As AddressType
      
      Private formerAddressField As AddressType
      
      Public Property Subject() As ResultSubject
          Get
              Return Me.subjectField
          End Get
          Set
              Me.subjectField = value
              Me.RaisePropertyChanged("Subject")
          End Set
      End Property
      
      Public Property Spouse() As ResultSubject
          Get
              Return Me.spouseField
          End Get
          Set
              Me.spouseField = value
              Me.RaisePropertyChanged("Spouse")
          End Set
      End Property
      
      Public Property CurrentAddress() As AddressType
          Get
              Return Me.currentAddressField
          End Get
          Set
              Me.currentAddressField = value
              Me.RaisePropertyChanged("CurrentAddress")
          End Set
      End Property
      
      ''' <summary>
      ''' A single AddressType, unlike FormerAddresses in the subject info section; a null value
      ''' leaves the element out.
      ''' </summary>
      Public Property FormerAddress() As AddressType
          Get
              Return Me.formerAddressField
          End Get
          Set
              Me.formerAddressField = value
              Me.RaisePropertyChanged("FormerAddress")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
  Partial Public Class InsNCFAlertsError
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' String fields here have no Specified flag; a null string makes the serializer omit the
      ''' element, while an empty string writes an empty element.
      ''' </summary>
      Private d2CarrierField As String
      
      Private carrierAccountNumberField As String
      
      Private modelIdField As String
      
      ''' <summary>
      ''' The text is kept as an array of strings, with no single combined message.
      ''' </summary>
      Private errorTextsField() As String
      
      Private errorCodeField As String
      
      ''' <summary>
      ''' An enum defaults to its zero value, so the paired Specified flag is what tells a vendor
      ''' that was sent from one that was left unset.
      ''' </summary>
      Private vendorField As CreditVendorsEnum
      
      Private vendorFieldSpecified As Boolean
      
      ''' <summary>
      ''' Works like the vendor field: ExclusionCode is written only when
      ''' exclusionCodeFieldSpecified is True, and reading a document that has the element sets the
      ''' flag.
      ''' </summary>
      Private exclusionCodeField As AlertsErrorEnum
      
      Private exclusionCodeFieldSpecified As Boolean
      
      Public Property D2Carrier() As String
          Get
              Return Me.d2CarrierField
          End Get
          Set
              Me.d2CarrierField = value
              Me.RaisePropertyChanged("D2Carrier")
          End Set
      End Property
      
      Public Property CarrierAccountNumber() As String
          Get
              Return Me.carrierAccountNumberField
          End Get
          Set
              Me.carrierAccountNumberField = value
              Me.RaisePropertyChanged("CarrierAccountNumber")
          End Set
      End Property
      
      Public Property ModelId() As String
          Get
              Return Me.modelIdField
          End Get
          Set
              Me.modelIdField = value
              Me.RaisePropertyChanged("ModelId")
          End Set
      End Property
      
      ''' <summary>
      ''' Each message becomes an ErrorText element under an ErrorTexts wrapper. A null array drops
      ''' the wrapper, and null entries are not written as nil elements.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute("ErrorText", IsNullable:=false)>  _
      Public Property ErrorTexts() As String()
          Get
              Return Me.errorTextsField
          End Get
          Set
              Me.errorTextsField = value
              Me.RaisePropertyChanged("ErrorTexts")
          End Set
      End Property
      
      ''' <summary>
      ''' A plain string with no link to ErrorTexts; the setter does not check that a code and texts
      ''' appear together.
      ''' </summary>
      Public Property ErrorCode() As String
          Get
              Return Me.errorCodeField
          End Get
          Set
              Me.errorCodeField = value
              Me.RaisePropertyChanged("ErrorCode")
          End Set
      End Property
      
      ''' <summary>
      ''' Assigning a vendor leaves VendorSpecified unchanged; set both, or the vendor is not
      ''' serialized.
      ''' </summary>
      Public Property Vendor() As CreditVendorsEnum
          Get
              Return Me.vendorField
          End Get
          Set
              Me.vendorField = value
              Me.RaisePropertyChanged("Vendor")
          End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property VendorSpecified() As Boolean
          Get
              Return Me.vendorFieldSpecified
          End Get
          Set
              Me.vendorFieldSpecified = value
              Me.RaisePropertyChanged("VendorSpecified")
          End Set
      End Property
      
      ''' <summary>
      ''' Reading the value without checking ExclusionCodeSpecified returns the enum's zero value
      ''' when the element was absent, which could be mistaken for a real code.
      ''' </summary>
      Public Property ExclusionCode() As AlertsErrorEnum
          Get
              Return Me.exclusionCodeField
          End Get
          Set
              Me.exclusionCodeField = value
              Me.RaisePropertyChanged("ExclusionCode")
          End Set
      End Property
      
      ''' <summary>
      ''' Like the other Specified flags, it is excluded from the XML by XmlIgnore and found by the
      ''' serializer through its name.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ExclusionCodeSpecified() As Boolean
          Get
              Return Me.exclusionCodeFieldSpecified
          End Get
          Set
              Me.exclusionCodeFieldSpecified = value
              Me.RaisePropertyChanged("ExclusionCodeSpecified")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Each call builds a new PropertyChangedEventArgs, even when no handler is attached.
      ''' </summary>
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
      End Sub
  End Class
  
End Namespace
