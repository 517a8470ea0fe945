' Defines XmlSerializer data classes for parts of an insurance risk report in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace: a watercraft lien holder and engine, an
' InsClueAutoReport with its summaries, and a family of additional product reports. Each class
' keeps one private backing field per property, and every setter stores the value and then raises
' PropertyChanged with the property's name, so listeners hear about each assignment, even one that
' does not change the value. Value-type members that may be absent from the XML are paired with an
' XmlIgnore'd ...Specified flag, which XmlSerializer reads when writing and sets when reading.
' AdditionalProductReport is the polymorphic base: its XmlInclude list lets a base-typed reference
' carry any of its four subclasses, and those subclasses reuse its event and raise method.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Holds one lien holder entry: a name, an AddressType and a lien date. DebuggerStepThrough
    ''' makes the debugger step over these accessors rather than into them, so breakpoints are
    ''' needed to stop inside a setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsWaterCraftReportLienHolder
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Reference-typed fields such as this one start as Nothing. XmlSerializer omits the
        ''' element when the value is Nothing on write, and leaves the field Nothing when the
        ''' element is absent on read.
        ''' </summary>
        Private nameField As String

        Private addressField As AddressType

        ''' <summary>
        ''' Date is a value type, so a lien date that was never set holds Date.MinValue rather than
        ''' Nothing.
        ''' </summary>
        Private lienDateField As [Date]

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                ' The field is written before the event is raised, so a handler that reads Name
                ' back during PropertyChanged sees the new value. Every setter in this namespace
                ' follows the same order.
                Me.nameField = value
                ' The name is passed as a literal string. If the property is renamed and this text
                ' is not, listeners that filter by name keep seeing the old name.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        ''' <summary>
        ''' Only assigning a different AddressType object raises PropertyChanged here. Editing
        ''' members inside the same object does not go through this setter.
        ''' </summary>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        ''' <summary>
        ''' LienDate has no LienDateSpecified companion, so XmlSerializer writes it on every
        ''' serialization, and writes Date.MinValue if it was never set.
        ''' </summary>
        Public Property LienDate() As [Date]
            Get
                Return Me.lienDateField
            End Get
            Set(ByVal value As [Date])
                Me.lienDateField = value
                Me.RaisePropertyChanged("LienDate")
            End Set
        End Property

        ''' <summary>
        ''' One event serves all properties of the class, and handlers tell them apart by
        ''' PropertyChangedEventArgs.PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters behave the same on
        ''' objects that XmlSerializer fills before anyone subscribes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one engine. Number, horse power, make and model are free text, and Year is the
    ''' only numeric member, so it is also the only one with a Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsWaterCraftReportEngine
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private numberField As String

        ''' <summary>
        ''' Horse power is kept as a String, so any text in the XML is stored as is, with no numeric
        ''' parsing or range check.
        ''' </summary>
        Private horsePowerField As String

        Private makeField As String

        Private modelField As String

        ''' <summary>
        ''' Year is an Integer, so a non-numeric or out-of-range value in the XML makes
        ''' deserialization throw instead of being stored.
        ''' </summary>
        Private yearField As Integer

        ''' <summary>
        ''' XmlSerializer writes Year only when this flag is True, and sets it True when it reads a
        ''' Year element. An absent element leaves Year at 0 and this flag False, which is how a
        ''' missing year is told apart from a real 0.
        ''' </summary>
        Private yearFieldSpecified As Boolean

        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As String)
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property

        Public Property HorsePower() As String
            Get
                Return Me.horsePowerField
            End Get
            Set(ByVal value As String)
                Me.horsePowerField = value
                Me.RaisePropertyChanged("HorsePower")
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set(ByVal value As String)
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set(ByVal value As String)
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As Integer)
                ' Assigning Year does not touch YearSpecified, so a caller building XML must set
                ' both. A nonzero Year with YearSpecified left False produces no Year element at
                ' all.
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag from being written as an element of its own. The serializer
        ''' links it to Year only by the name pattern, so the two names must stay in step.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level report: identifiers, a usage enum, the ordered product, an optional additional
    ''' product report, one inquiry summary plus an array of unit summaries, and message, search,
    ''' results and attribute blocks. Each nested block is Nothing when its element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueAutoReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        ''' <summary>
        ''' ReportUsage is an enum, so it relies on ReportUsageSpecified. Unless that flag is True,
        ''' the value is not written, whatever it holds.
        ''' </summary>
        Private reportUsageField As ClueAutoReportUsageEnum

        Private reportUsageFieldSpecified As Boolean

        Private productOrderedField As String

        ''' <summary>
        ''' This field is declared as the ClueAutoAdditionalProductReport subclass, not the
        ''' AdditionalProductReport base, so this property can only hold that subclass's shape.
        ''' </summary>
        Private clueAutoAdditionalProductReportField As ClueAutoAdditionalProductReport

        ''' <summary>
        ''' InquiryProcessingSummary and every element of UnitProcessingSummaries share the
        ''' InsClueAutoReportSummary type, so the same reading code handles both.
        ''' </summary>
        Private inquiryProcessingSummaryField As InsClueAutoReportSummary

        ''' <summary>
        ''' Nothing and an empty array are different states. Nothing omits the wrapper element,
        ''' while an empty array writes an empty wrapper. On read, an absent wrapper leaves Nothing
        ''' and an empty one yields a zero-length array.
        ''' </summary>
        Private unitProcessingSummariesField() As InsClueAutoReportSummary

        Private messagesField As InsClueAutoReportMessages

        Private searchDatasetField As InsClueAutoReportSearchDataset

        Private resultsDatasetField As InsClueAutoReportResultsDataset

        Private attributeResultField As InsAttributeResult

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set(ByVal value As String)
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set(ByVal value As String)
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As ClueAutoReportUsageEnum
            Get
                Return Me.reportUsageField
            End Get
            Set(ByVal value As ClueAutoReportUsageEnum)
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ReportUsageSpecified() As Boolean
            Get
                Return Me.reportUsageFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.reportUsageFieldSpecified = value
                Me.RaisePropertyChanged("ReportUsageSpecified")
            End Set
        End Property

        Public Property ProductOrdered() As String
            Get
                Return Me.productOrderedField
            End Get
            Set(ByVal value As String)
                Me.productOrderedField = value
                Me.RaisePropertyChanged("ProductOrdered")
            End Set
        End Property

        Public Property ClueAutoAdditionalProductReport() As ClueAutoAdditionalProductReport
            Get
                Return Me.clueAutoAdditionalProductReportField
            End Get
            Set(ByVal value As ClueAutoAdditionalProductReport)
                Me.clueAutoAdditionalProductReportField = value
                Me.RaisePropertyChanged("ClueAutoAdditionalProductReport")
            End Set
        End Property

        Public Property InquiryProcessingSummary() As InsClueAutoReportSummary
            Get
                Return Me.inquiryProcessingSummaryField
            End Get
            Set(ByVal value As InsClueAutoReportSummary)
                Me.inquiryProcessingSummaryField = value
                Me.RaisePropertyChanged("InquiryProcessingSummary")
            End Set
        End Property

        ''' <summary>
        ''' The array maps to a wrapper element named after the property, with one
        ''' UnitProcessingSummary child per entry. IsNullable False means Nothing entries are
        ''' skipped rather than written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("UnitProcessingSummary", IsNullable:=False)>
        Public Property UnitProcessingSummaries() As InsClueAutoReportSummary()
            Get
                Return Me.unitProcessingSummariesField
            End Get
            Set(ByVal value As InsClueAutoReportSummary())
                ' The setter keeps the array reference the caller passed. Replacing an element
                ' inside that array later changes this object's data but raises no
                ' PropertyChanged.
                Me.unitProcessingSummariesField = value
                Me.RaisePropertyChanged("UnitProcessingSummaries")
            End Set
        End Property

        Public Property Messages() As InsClueAutoReportMessages
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsClueAutoReportMessages)
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        Public Property SearchDataset() As InsClueAutoReportSearchDataset
            Get
                Return Me.searchDatasetField
            End Get
            Set(ByVal value As InsClueAutoReportSearchDataset)
                Me.searchDatasetField = value
                Me.RaisePropertyChanged("SearchDataset")
            End Set
        End Property

        Public Property ResultsDataset() As InsClueAutoReportResultsDataset
            Get
                Return Me.resultsDatasetField
            End Get
            Set(ByVal value As InsClueAutoReportResultsDataset)
                Me.resultsDatasetField = value
                Me.RaisePropertyChanged("ResultsDataset")
            End Set
        End Property

        Public Property AttributeResult() As InsAttributeResult
            Get
                Return Me.attributeResultField
            End Get
            Set(ByVal value As InsAttributeResult)
                Me.attributeResultField = value
                Me.RaisePropertyChanged("AttributeResult")
            End Set
        End Property

        ''' <summary>
        ''' Setters of the ...Specified flags raise this event too, so assigning ReportUsage and
        ''' then ReportUsageSpecified produces two separate notifications.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Adds a ServiceType enum to the base report fields. It declares no event or raise method of
    ''' its own; its setters call the base class's Protected RaisePropertyChanged, so subscribers
    ''' attach to the inherited PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ClueAutoAdditionalProductReport : Inherits AdditionalProductReport

        Private serviceTypeField As ClueAutoAdminServiceTypeEnum

        Private serviceTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Order counts within this class, which is why it restarts at 0. XmlSerializer writes the
        ''' base class's members before this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ServiceType() As ClueAutoAdminServiceTypeEnum
            Get
                Return Me.serviceTypeField
            End Get
            Set(ByVal value As ClueAutoAdminServiceTypeEnum)
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property

        ''' <summary>
        ''' After a read, this flag is True only if a ServiceType element was present. On its own,
        ''' the enum's default value cannot show whether the element existed.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ServiceTypeSpecified() As Boolean
            Get
                Return Me.serviceTypeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.serviceTypeFieldSpecified = value
                Me.RaisePropertyChanged("ServiceTypeSpecified")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Each XmlInclude names a subclass the serializer must know in advance. That lets a base-typed
    ''' reference hold any of them, and it is written with an xsi:type attribute naming the actual
    ''' class. A new subclass that is not listed here makes XmlSerializer throw when it meets an
    ''' instance through a base-typed member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LenderInsuranceVerificationAdditionalProductReport)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClueAutoAdditionalProductReport)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CluePropertyAdditionalProductReport)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VINAdditionalProductReport))>
    Public Class AdditionalProductReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private productNameField As String

        Private accountNameField As String

        Private accountNumberField As String

        Private billingCodeField As String

        ''' <summary>
        ''' Orders 0 to 3 fix the element sequence ProductName, AccountName, AccountNumber,
        ''' BillingCode. Once any member uses Order, XmlSerializer requires it on every element
        ''' member of the class, so a new property here needs an Order value too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set(ByVal value As String)
                Me.productNameField = value
                Me.RaisePropertyChanged("ProductName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property AccountName() As String
            Get
                Return Me.accountNameField
            End Get
            Set(ByVal value As String)
                Me.accountNameField = value
                Me.RaisePropertyChanged("AccountName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set(ByVal value As String)
                Me.accountNumberField = value
                Me.RaisePropertyChanged("AccountNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property BillingCode() As String
            Get
                Return Me.billingCodeField
            End Get
            Set(ByVal value As String)
                Me.billingCodeField = value
                Me.RaisePropertyChanged("BillingCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This method is Protected so the four subclasses can raise this single event from their
        ''' own setters. A derived class cannot use RaiseEvent on an inherited event directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Adds a ProductGroup text element to the base report fields and, like its siblings, raises
    ''' change notifications through the base class's PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class LenderInsuranceVerificationAdditionalProductReport
        Inherits AdditionalProductReport

        Private productGroupField As String

        ''' <summary>
        ''' Order restarts at 0 because it counts within this class. XmlSerializer places the base
        ''' class's four elements before ProductGroup.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ProductGroup() As String
            Get
                Return Me.productGroupField
            End Get
            Set(ByVal value As String)
                Me.productGroupField = value
                Me.RaisePropertyChanged("ProductGroup")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same shape as ClueAutoAdditionalProductReport, but its ServiceType is a
    ''' CluePropertyAdminServiceTypeEnum. A value of one class's service type cannot be assigned to
    ''' the other's without a conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CluePropertyAdditionalProductReport
        Inherits AdditionalProductReport

        Private serviceTypeField As CluePropertyAdminServiceTypeEnum

        Private serviceTypeFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ServiceType() As CluePropertyAdminServiceTypeEnum
            Get
                Return Me.serviceTypeField
            End Get
            Set(ByVal value As CluePropertyAdminServiceTypeEnum)
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property

        ''' <summary>
        ''' While this flag is False, ServiceType is left out on write whatever value it holds.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ServiceTypeSpecified() As Boolean
            Get
                Return Me.serviceTypeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.serviceTypeFieldSpecified = value
                Me.RaisePropertyChanged("ServiceTypeSpecified")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Unlike the other two ServiceType members, this one is a plain String, so it needs no
    ''' Specified flag: Nothing already means absent, and any text is accepted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class VINAdditionalProductReport
        Inherits AdditionalProductReport

        Private serviceTypeField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set(ByVal value As String)
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Summarizes one inquiry or unit: an Id, a classification, status and count pairs for claims,
    ''' prior inquiries and ADD, an at-fault request flag, an HOV status and a Reference. Every
    ''' value-type member has its own Specified flag, so each can be present or absent
    ''' independently. Id and Reference are reference types and use Nothing for absence instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueAutoReportSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private classificationField As PolicyHolderClassificationEnum

        Private classificationFieldSpecified As Boolean

        ''' <summary>
        ''' Each status and its count are separate members with separate flags, so a status can
        ''' arrive without a count or a count without a status. Nothing in this class keeps them
        ''' consistent.
        ''' </summary>
        Private claimReportedStatusField As SummaryStatusEnum

        Private claimReportedStatusFieldSpecified As Boolean

        ''' <summary>
        ''' Counts are Short, so an XML value outside -32768 to 32767 makes deserialization throw. A
        ''' count whose Specified flag is False stays 0 and means absent, not zero.
        ''' </summary>
        Private claimReportedCountField As Short

        Private claimReportedCountFieldSpecified As Boolean

        Private priorInquiriesReportedStatusField As InquiryStatusEnum

        Private priorInquiriesReportedStatusFieldSpecified As Boolean

        Private priorInquiriesReportedCountField As Short

        Private priorInquiriesReportedCountFieldSpecified As Boolean

        Private aDDReportedStatusField As AddReportedStatusEnum

        Private aDDReportedStatusFieldSpecified As Boolean

        Private aDDReportedCountField As Short

        Private aDDReportedCountFieldSpecified As Boolean

        ''' <summary>
        ''' A Boolean with its own Specified flag has three states: absent (flag False), False and
        ''' True. XmlSerializer reads true, false, 1 and 0 as text.
        ''' </summary>
        Private atFaultInfoRequestedStatusField As Boolean

        Private atFaultInfoRequestedStatusFieldSpecified As Boolean

        Private hOVStatusField As HomeownerVerificationStatusEnum

        Private hOVStatusFieldSpecified As Boolean

        ''' <summary>
        ''' Reference is a nested object that stays Nothing when its element is absent, so callers
        ''' must check it before reading its members.
        ''' </summary>
        Private referenceField As ReferenceType

        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        ''' <summary>
        ''' A text value that PolicyHolderClassificationEnum does not define makes XmlSerializer throw while
        ''' reading. The same holds for every enum-typed member in this class.
        ''' </summary>
        Public Property Classification() As PolicyHolderClassificationEnum
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As PolicyHolderClassificationEnum)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        Public Property ClaimReportedStatus() As SummaryStatusEnum
            Get
                Return Me.claimReportedStatusField
            End Get
            Set(ByVal value As SummaryStatusEnum)
                Me.claimReportedStatusField = value
                Me.RaisePropertyChanged("ClaimReportedStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClaimReportedStatusSpecified() As Boolean
            Get
                Return Me.claimReportedStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.claimReportedStatusFieldSpecified = value
                Me.RaisePropertyChanged("ClaimReportedStatusSpecified")
            End Set
        End Property

        Public Property ClaimReportedCount() As Short
            Get
                Return Me.claimReportedCountField
            End Get
            Set(ByVal value As Short)
                ' Setting ClaimReportedCount to 3 stores 3 and raises one notification named
                ' ClaimReportedCount. ClaimReportedCountSpecified keeps its previous value, so the
                ' 3 is written only if that flag is also True.
                Me.claimReportedCountField = value
                Me.RaisePropertyChanged("ClaimReportedCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClaimReportedCountSpecified() As Boolean
            Get
                Return Me.claimReportedCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.claimReportedCountFieldSpecified = value
                Me.RaisePropertyChanged("ClaimReportedCountSpecified")
            End Set
        End Property

        Public Property PriorInquiriesReportedStatus() As InquiryStatusEnum
            Get
                Return Me.priorInquiriesReportedStatusField
            End Get
            Set(ByVal value As InquiryStatusEnum)
                Me.priorInquiriesReportedStatusField = value
                Me.RaisePropertyChanged("PriorInquiriesReportedStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PriorInquiriesReportedStatusSpecified() As Boolean
            Get
                Return Me.priorInquiriesReportedStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.priorInquiriesReportedStatusFieldSpecified = value
                Me.RaisePropertyChanged("PriorInquiriesReportedStatusSpecified")
            End Set
        End Property

        Public Property PriorInquiriesReportedCount() As Short
            Get
                Return Me.priorInquiriesReportedCountField
            End Get
            Set(ByVal value As Short)
                Me.priorInquiriesReportedCountField = value
                Me.RaisePropertyChanged("PriorInquiriesReportedCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PriorInquiriesReportedCountSpecified() As Boolean
            Get
                Return Me.priorInquiriesReportedCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.priorInquiriesReportedCountFieldSpecified = value
                Me.RaisePropertyChanged("PriorInquiriesReportedCountSpecified")
            End Set
        End Property

        Public Property ADDReportedStatus() As AddReportedStatusEnum
            Get
                Return Me.aDDReportedStatusField
            End Get
            Set(ByVal value As AddReportedStatusEnum)
                Me.aDDReportedStatusField = value
                Me.RaisePropertyChanged("ADDReportedStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ADDReportedStatusSpecified() As Boolean
            Get
                Return Me.aDDReportedStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.aDDReportedStatusFieldSpecified = value
                Me.RaisePropertyChanged("ADDReportedStatusSpecified")
            End Set
        End Property

        Public Property ADDReportedCount() As Short
            Get
                Return Me.aDDReportedCountField
            End Get
            Set(ByVal value As Short)
                Me.aDDReportedCountField = value
                Me.RaisePropertyChanged("ADDReportedCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ADDReportedCountSpecified() As Boolean
            Get
                Return Me.aDDReportedCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.aDDReportedCountFieldSpecified = value
                Me.RaisePropertyChanged("ADDReportedCountSpecified")
            End Set
        End Property

        Public Property AtFaultInfoRequestedStatus() As Boolean
            Get
                Return Me.atFaultInfoRequestedStatusField
            End Get
            Set(ByVal value As Boolean)
                Me.atFaultInfoRequestedStatusField = value
                Me.RaisePropertyChanged("AtFaultInfoRequestedStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AtFaultInfoRequestedStatusSpecified() As Boolean
            Get
                Return Me.atFaultInfoRequestedStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.atFaultInfoRequestedStatusFieldSpecified = value
                Me.RaisePropertyChanged("AtFaultInfoRequestedStatusSpecified")
            End Set
        End Property

        ''' <summary>
        ''' HOVStatus follows the same pattern as the other enum members: its value is meaningful
        ''' only while HOVStatusSpecified is True.
        ''' </summary>
        Public Property HOVStatus() As HomeownerVerificationStatusEnum
            Get
                Return Me.hOVStatusField
            End Get
            Set(ByVal value As HomeownerVerificationStatusEnum)
                Me.hOVStatusField = value
                Me.RaisePropertyChanged("HOVStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HOVStatusSpecified() As Boolean
            Get
                Return Me.hOVStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.hOVStatusFieldSpecified = value
                Me.RaisePropertyChanged("HOVStatusSpecified")
            End Set
        End Property

        Public Property Reference() As ReferenceType
            Get
                Return Me.referenceField
            End Get
            Set(ByVal value As ReferenceType)
                Me.referenceField = value
                Me.RaisePropertyChanged("Reference")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The event args carry only the property name, so handlers must read the new value from
        ''' the property itself.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
