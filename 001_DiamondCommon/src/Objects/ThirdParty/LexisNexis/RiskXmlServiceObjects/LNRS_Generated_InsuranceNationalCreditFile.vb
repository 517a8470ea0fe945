' Defines the object model that XmlSerializer maps onto a national credit file response and a card
' holder record, with each class bound to the XML namespace named in its XmlTypeAttribute.
' NationalCreditFileResult carries request identifiers plus an InsNcfReport, which wraps one
' InsNcfProductReport of report sections and a report-level message block; the product report's
' employment section nests further as InsNcfProductReportEmploymentInfos. Data wraps a single
' CardHolder, and DecoderMessage pairs a code with its text. Every class implements
' INotifyPropertyChanged the same way: each setter stores the value, then calls the class's own
' RaisePropertyChanged with the property name. Nothing is shared between instances; data moves
' only by the serializer filling properties from the root down, or by callers assigning them
' before serializing.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Product-level body of the credit report, one optional property per report section. None of
    ''' its properties set an XML Order, so adding Order to one of them would make XmlSerializer
    ''' demand it on every serialized member of this class.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsNcfProductReport
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportIdentificationField As InsNCFReportIdentification

        ''' <summary>
        ''' Held as an array rather than a wrapper object, unlike InsNcfReport.Messages, which is a
        ''' single InsNcfReportMessages instance one level up.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage

        Private alertsScoringField As InsNCFAlertsScoring

        Private searchInfoField As InsNCFSearchInfoSection

        Private subjectInfoField As InsNCFSubjectInfoSection

        Private creditReportSummaryField As InsNCFCreditReportSummary

        Private creditReportSummaryEnhancedField As InsNCFCreditReportSummaryEnhanced

        ''' <summary>
        ''' The only section typed by a nested anonymous class, so its child elements sit inline
        ''' under EmploymentInfos instead of referring to a named schema type.
        ''' </summary>
        Private employmentInfosField As InsNcfProductReportEmploymentInfos

        Private publicRecordsAndLegalField As InsNCFPublicRecordsAndLegalItemsSection

        Private collectionRecordsInfoField As InsNCFCollectionRecordsSection

        Private tradeAccountInfoField As InsNCFTradeAccountActivitySection

        Private consumerNarrativeInfoField As InsNCFConsumerNarrativeSection

        Private inquiryHistoryHeaderField As InsNCFInquiryHistoryHeaderSection

        Private additionalInformationField As InsNCFAdditionalInformationSection

        Private lexisNexisLienAndJudgmentField As InsNCFLexisNexisLienAndJudgmentSection

        Private attributeResultField As InsAttributeResult

        ''' <remarks/>
        Public Property ReportIdentification() As InsNCFReportIdentification
            Get
                ' Getters return the stored reference as is; a section absent from the XML is left
                ' as Nothing, so callers must test each section before reading into it.
                Return Me.reportIdentificationField
            End Get
            Set(value As InsNCFReportIdentification)
                Me.reportIdentificationField = value
                ' Raised after the field is stored so a handler that reads ReportIdentification
                ' sees the new value; there is no equality check, so assigning the same reference
                ' again still raises the event.
                Me.RaisePropertyChanged("ReportIdentification")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                ' Serialized as a Messages wrapper whose children are each named Message;
                ' IsNullable False keeps nil Message entries out of the output. If the wrapper is
                ' missing, this returns Nothing rather than an empty array, so guard before
                ' looping.
                Return Me.messagesField
            End Get
            Set(value As InsuranceReportMessage())
                Me.messagesField = value
                ' The string passed here must match the property name exactly, because listeners
                ' match on PropertyName; renaming the property without renaming this literal
                ' silently breaks bound views.
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <remarks/>
        Public Property AlertsScoring() As InsNCFAlertsScoring
            Get
                Return Me.alertsScoringField
            End Get
            Set(value As InsNCFAlertsScoring)
                Me.alertsScoringField = value
                Me.RaisePropertyChanged("AlertsScoring")
            End Set
        End Property

        ''' <remarks/>
        Public Property SearchInfo() As InsNCFSearchInfoSection
            Get
                Return Me.searchInfoField
            End Get
            Set(value As InsNCFSearchInfoSection)
                Me.searchInfoField = value
                Me.RaisePropertyChanged("SearchInfo")
            End Set
        End Property

        ''' <remarks/>
        Public Property SubjectInfo() As InsNCFSubjectInfoSection
            Get
                Return Me.subjectInfoField
            End Get
            Set(value As InsNCFSubjectInfoSection)
                Me.subjectInfoField = value
                Me.RaisePropertyChanged("SubjectInfo")
            End Set
        End Property

        ''' <remarks/>
        Public Property CreditReportSummary() As InsNCFCreditReportSummary
            Get
                Return Me.creditReportSummaryField
            End Get
            Set(value As InsNCFCreditReportSummary)
                Me.creditReportSummaryField = value
                Me.RaisePropertyChanged("CreditReportSummary")
            End Set
        End Property

        ''' <remarks/>
        Public Property CreditReportSummaryEnhanced() As InsNCFCreditReportSummaryEnhanced
            Get
                Return Me.creditReportSummaryEnhancedField
            End Get
            Set(value As InsNCFCreditReportSummaryEnhanced)
                Me.creditReportSummaryEnhancedField = value
                Me.RaisePropertyChanged("CreditReportSummaryEnhanced")
            End Set
        End Property

        ''' <remarks/>
        Public Property EmploymentInfos() As InsNcfProductReportEmploymentInfos
            Get
                Return Me.employmentInfosField
            End Get
            Set(value As InsNcfProductReportEmploymentInfos)
                Me.employmentInfosField = value
                Me.RaisePropertyChanged("EmploymentInfos")
            End Set
        End Property

        ''' <remarks/>
        Public Property PublicRecordsAndLegal() As InsNCFPublicRecordsAndLegalItemsSection
            Get
                Return Me.publicRecordsAndLegalField
            End Get
            Set(value As InsNCFPublicRecordsAndLegalItemsSection)
                Me.publicRecordsAndLegalField = value
                Me.RaisePropertyChanged("PublicRecordsAndLegal")
            End Set
        End Property

        ''' <remarks/>
        Public Property CollectionRecordsInfo() As InsNCFCollectionRecordsSection
            Get
                Return Me.collectionRecordsInfoField
            End Get
            Set(value As InsNCFCollectionRecordsSection)
                Me.collectionRecordsInfoField = value
                Me.RaisePropertyChanged("CollectionRecordsInfo")
            End Set
        End Property

        ''' <remarks/>
        Public Property TradeAccountInfo() As InsNCFTradeAccountActivitySection
            Get
                Return Me.tradeAccountInfoField
            End Get
            Set(value As InsNCFTradeAccountActivitySection)
                ' Replacing a section object raises only this property's event; edits made inside
                ' the section raise that section's own PropertyChanged, not this class's.
                Me.tradeAccountInfoField = value
                Me.RaisePropertyChanged("TradeAccountInfo")
            End Set
        End Property

        ''' <remarks/>
        Public Property ConsumerNarrativeInfo() As InsNCFConsumerNarrativeSection
            Get
                Return Me.consumerNarrativeInfoField
            End Get
            Set(value As InsNCFConsumerNarrativeSection)
                Me.consumerNarrativeInfoField = value
                Me.RaisePropertyChanged("ConsumerNarrativeInfo")
            End Set
        End Property

        ''' <remarks/>
        Public Property InquiryHistoryHeader() As InsNCFInquiryHistoryHeaderSection
            Get
                Return Me.inquiryHistoryHeaderField
            End Get
            Set(value As InsNCFInquiryHistoryHeaderSection)
                Me.inquiryHistoryHeaderField = value
                Me.RaisePropertyChanged("InquiryHistoryHeader")
            End Set
        End Property

        ''' <remarks/>
        Public Property AdditionalInformation() As InsNCFAdditionalInformationSection
            Get
                Return Me.additionalInformationField
            End Get
            Set(value As InsNCFAdditionalInformationSection)
                Me.additionalInformationField = value
                Me.RaisePropertyChanged("AdditionalInformation")
            End Set
        End Property

        ''' <remarks/>
        Public Property LexisNexisLienAndJudgment() As InsNCFLexisNexisLienAndJudgmentSection
            Get
                Return Me.lexisNexisLienAndJudgmentField
            End Get
            Set(value As InsNCFLexisNexisLienAndJudgmentSection)
                ' The property name, not the field, sets the XML element name here, so renaming
                ' this property changes the element this section is read from.
                Me.lexisNexisLienAndJudgmentField = value
                Me.RaisePropertyChanged("LexisNexisLienAndJudgment")
            End Set
        End Property

        ''' <remarks/>
        Public Property AttributeResult() As InsAttributeResult
            Get
                Return Me.attributeResultField
            End Get
            Set(value As InsAttributeResult)
                Me.attributeResultField = value
                Me.RaisePropertyChanged("AttributeResult")
            End Set
        End Property

        ''' <summary>
        ''' One event per instance; handlers attached to a parent object do not hear changes raised
        ''' by its child sections.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can announce their own properties through the same event.
        ''' RaiseEvent does nothing when no handler is attached, so setters are safe to call during
        ''' deserialization before anything subscribes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Employment section content; AnonymousType True ties this type to its parent element, so it
    ''' is never emitted as a standalone named type.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsNcfProductReportEmploymentInfos
        Implements System.ComponentModel.INotifyPropertyChanged

        Private employmentInfoField() As InsNCFOccupationRecord

        Private otherIncomeInfoField() As InsNCFOtherIncomeRecord

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("EmploymentInfo", Order:=0)>
        Public Property EmploymentInfo() As InsNCFOccupationRecord()
            Get
                ' XmlElementAttribute without an array wrapper means each entry appears as a
                ' repeated EmploymentInfo element directly under EmploymentInfos; Order 0 puts all
                ' of them before any OtherIncomeInfo entries.
                Return Me.employmentInfoField
            End Get
            Set(value As InsNCFOccupationRecord())
                Me.employmentInfoField = value
                ' A new array replaces the old one wholesale; changing an element of the array in
                ' place raises nothing here.
                Me.RaisePropertyChanged("EmploymentInfo")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("OtherIncomeInfo", Order:=1)>
        Public Property OtherIncomeInfo() As InsNCFOtherIncomeRecord()
            Get
                ' Order 1 places these after the employment entries; because Order is set on both
                ' members, any member added to this class must also carry an Order or
                ' XmlSerializer rejects the type.
                Return Me.otherIncomeInfoField
            End Get
            Set(value As InsNCFOtherIncomeRecord())
                Me.otherIncomeInfoField = value
                Me.RaisePropertyChanged("OtherIncomeInfo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Middle layer between the result and the product report, holding the product report beside
    ''' report-level messages.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsNcfReport
        Implements System.ComponentModel.INotifyPropertyChanged

        Private ncfProductReportField As InsNcfProductReport

        Private messagesField As InsNcfReportMessages

        ''' <remarks/>
        Public Property NcfProductReport() As InsNcfProductReport
            Get
                Return Me.ncfProductReportField
            End Get
            Set(value As InsNcfProductReport)
                Me.ncfProductReportField = value
                ' Like the other setters, this does not hook the new product report's own
                ' PropertyChanged, so listeners here learn only that the reference was replaced.
                Me.RaisePropertyChanged("NcfProductReport")
            End Set
        End Property

        ''' <remarks/>
        Public Property Messages() As InsNcfReportMessages
            Get
                ' Separate from InsNcfProductReport.Messages: this is one object at report level,
                ' while the product report holds its own message array.
                Return Me.messagesField
            End Get
            Set(value As InsNcfReportMessages)
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class repeats this helper instead of sharing a base class, so a change to how
            ' notifications are raised must be made in every class.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Top-level result for one credit file request: three identifiers kept as text, the structured
    ''' report and a formatted rendering of it.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class NationalCreditFileResult
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The identifiers are plain strings with no parsing or validation, so any format the XML
        ''' holds passes through unchanged, and a missing element leaves the value Nothing.
        ''' </summary>
        Private idField As String

        Private orderIdField As String

        Private referenceNumberField As String

        Private ncfReportField As InsNcfReport

        Private formattedReportField As FormattedReportInfo

        ''' <remarks/>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        ''' <remarks/>
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set(value As String)
                Me.orderIdField = value
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property

        ''' <remarks/>
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set(value As String)
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property

        ''' <remarks/>
        Public Property NcfReport() As InsNcfReport
            Get
                ' Path to report content runs NcfReport, then NcfProductReport, then the section
                ' property; any of these links may be Nothing.
                Return Me.ncfReportField
            End Get
            Set(value As InsNcfReport)
                Me.ncfReportField = value
                Me.RaisePropertyChanged("NcfReport")
            End Set
        End Property

        ''' <remarks/>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                ' Kept alongside NcfReport as an independent property; nothing here keeps the two
                ' consistent.
                Return Me.formattedReportField
            End Get
            Set(value As FormattedReportInfo)
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Notification only; no validation runs before or after the value is stored.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A single coded message with readable text; Order 0 and 1 fix Code before Description in the
    ''' XML.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DecoderMessage
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An enum value type with no Specified companion, so it is always written, falling back to
        ''' the enum's default value when never assigned.
        ''' </summary>
        Private codeField As DecoderMessageCodeEnum

        Private descriptionField As String

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Code() As DecoderMessageCodeEnum
            Get
                Return Me.codeField
            End Get
            Set(value As DecoderMessageCodeEnum)
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Description() As String
            Get
                ' Description may be Nothing even when Code is set; nothing ties the two together.
                Return Me.descriptionField
            End Get
            Set(value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Card holder details in a fixed element sequence, Order 0 through 8. The Specified flags
    ''' carry XmlIgnore and so need no Order.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CardHolder
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As Name

        Private addressField As AddressType

        ''' <summary>
        ''' The three [Date] fields have no Specified companions, so unlike CardType and
        ''' CardJurisdiction they are written whether or not a caller assigned them.
        ''' </summary>
        Private birthDateField As [Date]

        Private cardIssueDateField As [Date]

        Private cardExpirationDateField As [Date]

        Private cardNumberField As String

        Private cardTypeField As CardTypeEnum

        ''' <summary>
        ''' Follows the XmlSerializer pattern for optional value types: CardType cannot be Nothing,
        ''' so this flag records whether the element was present. The serializer sets it True on
        ''' reading a CardType element, and on writing it emits CardType only when the flag is True.
        ''' </summary>
        Private cardTypeFieldSpecified As Boolean

        Private cardJurisdictionField As StateEnum

        Private cardJurisdictionFieldSpecified As Boolean

        Private vehicleClassField As String

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property BirthDate() As [Date]
            Get
                Return Me.birthDateField
            End Get
            Set(value As [Date])
                Me.birthDateField = value
                Me.RaisePropertyChanged("BirthDate")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property CardIssueDate() As [Date]
            Get
                Return Me.cardIssueDateField
            End Get
            Set(value As [Date])
                Me.cardIssueDateField = value
                Me.RaisePropertyChanged("CardIssueDate")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property CardExpirationDate() As [Date]
            Get
                Return Me.cardExpirationDateField
            End Get
            Set(value As [Date])
                Me.cardExpirationDateField = value
                Me.RaisePropertyChanged("CardExpirationDate")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property CardNumber() As String
            Get
                Return Me.cardNumberField
            End Get
            Set(value As String)
                Me.cardNumberField = value
                Me.RaisePropertyChanged("CardNumber")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property CardType() As CardTypeEnum
            Get
                Return Me.cardTypeField
            End Get
            Set(value As CardTypeEnum)
                ' Assigning CardType does not set CardTypeSpecified; a caller building a record to
                ' serialize must set both, or the card type is silently dropped from the output.
                Me.cardTypeField = value
                Me.RaisePropertyChanged("CardType")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CardTypeSpecified() As Boolean
            Get
                ' Reading False here means the value in CardType is just the enum's default, not
                ' data from the XML.
                Return Me.cardTypeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.cardTypeFieldSpecified = value
                Me.RaisePropertyChanged("CardTypeSpecified")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property CardJurisdiction() As StateEnum
            Get
                Return Me.cardJurisdictionField
            End Get
            Set(value As StateEnum)
                ' Same rule as CardType: set CardJurisdictionSpecified to True as well, or this
                ' value is not serialized.
                Me.cardJurisdictionField = value
                Me.RaisePropertyChanged("CardJurisdiction")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CardJurisdictionSpecified() As Boolean
            Get
                Return Me.cardJurisdictionFieldSpecified
            End Get
            Set(value As Boolean)
                ' Raises its own change notification, separate from CardJurisdiction's, so
                ' listeners see two events when a caller sets both.
                Me.cardJurisdictionFieldSpecified = value
                Me.RaisePropertyChanged("CardJurisdictionSpecified")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property VehicleClass() As String
            Get
                ' Last in the sequence at Order 8; a new element added to this class needs its own
                ' Order value, chosen with this sequence in mind.
                Return Me.vehicleClassField
            End Get
            Set(value As String)
                Me.vehicleClassField = value
                Me.RaisePropertyChanged("VehicleClass")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Thin wrapper carrying exactly one CardHolder, so a card holder element is read and written
    ''' nested inside a Data element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Data
        Implements System.ComponentModel.INotifyPropertyChanged

        Private cardHolderField As CardHolder

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property CardHolder() As CardHolder
            Get
                ' Returns Nothing when the XML has no CardHolder element, so callers reach the
                ' card holder's fields only after checking this.
                Return Me.cardHolderField
            End Get
            Set(value As CardHolder)
                Me.cardHolderField = value
                Me.RaisePropertyChanged("CardHolder")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Fires with this Data instance as sender; changes inside the CardHolder are reported
            ' by the CardHolder, not here.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
