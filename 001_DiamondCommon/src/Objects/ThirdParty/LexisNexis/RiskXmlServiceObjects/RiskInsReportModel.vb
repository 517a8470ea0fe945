' Maps parts of an insurance report's XML to objects through XmlSerializer: NCF alert scores with
' their reason codes, a scoring section that groups scores with errors, FAC texts, general
' messages, remarks and messages, and report identification details. Data flows downward when
' reading: InsNCFAlertsScoring holds arrays of InsNCFAlertsScore and GeneralMessage, and each
' score holds an array of InsNCFScoreReasonCode. Each class keeps one private field per property,
' and every setter stores the value and then raises PropertyChanged with the property's name.
' Value-type members that may be absent from the XML are paired with a Specified flag, which
' callers must set together with the value.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable(), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
     GeneratedCode("System.Xml", "4.8.3752.0")> _
    Partial Public Class InsNCFScoreReasonCode
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Code is Nothing until assigned. A Nothing string is left out of the output, and it stays
        ''' Nothing when the input has no Code element. All five classes bind to the same XML
        ''' namespace through XmlType, so their elements are read and written in that namespace.
        ''' </summary>
        Private codeField As String
        
        ''' <summary>
        ''' Order 0 and 1 on the two properties make Code precede Description. Once Order is set on
        ''' one element member, the serializer requires it on every element member of the class. A
        ''' new element property added in any part of this partial class without an Order makes
        ''' serializer construction fail.
        ''' </summary>
        Private descriptionField As String
        
        '''<remarks/>
        <XmlElement(Order:=0)>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                ' The value is stored before the event fires, so handlers that read Code see the
                ' new text. No comparison with the old value is made, so assigning the same string
                ' again still raises PropertyChanged.
                Me.codeField = value
                ' The property name is passed as a literal string. Renaming the property without
                ' changing this string leaves listeners watching for the old name.
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElement(Order:=1)>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly. XmlSerializer fills objects through these same
        ''' setters, but a freshly created object has no subscribers yet, so nothing is delivered
        ''' during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so that other parts of this partial class or derived classes can announce
        ''' changes to members they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before testing it means a subscriber removed on
            ' another thread between the test and the call cannot turn the call into a null
            ' reference.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, the setter only stores the value and nothing else happens.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Serializable(), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
     GeneratedCode("System.Xml", "4.8.3752.0")> _
    Partial Public Class InsNCFAlertsScore
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Score is kept as text, so a value such as "0750" round-trips with its leading zero and
        ''' no numeric range is checked. Callers that need a number must parse it themselves and
        ''' handle text that does not parse.
        ''' </summary>
        Private scoreField As String
        
        ''' <summary>
        ''' D2Carrier, CarrierAccountNumber, ModelId, ModelLabel and RatingState are plain strings
        ''' with no validation. Each is omitted from the output when Nothing. This class has no
        ''' Order attributes, so adding one to a single property would oblige every element property
        ''' here to carry one.
        ''' </summary>
        Private d2CarrierField As String
        
        Private carrierAccountNumberField As String
        
        Private modelIdField As String
        
        Private modelLabelField As String
        
        Private ratingStateField As String
        
        ''' <summary>
        ''' Classification is an enum, so it always holds some value, its default when never
        ''' assigned. Whether it appears in the XML depends on classificationFieldSpecified, not on
        ''' this value.
        ''' </summary>
        Private classificationField As AlertsClassification
        
        ''' <summary>
        ''' The serializer sets this to True when the Classification element is present, and on
        ''' output writes Classification only when it is True. The Classification setter does not
        ''' touch this flag. Code that assigns a classification must also set
        ''' ClassificationSpecified, or the value is silently dropped when serialized.
        ''' </summary>
        Private classificationFieldSpecified As Boolean
        
        Private exclusionCodeField As String
        
        Private exclusionMessageField As String
        
        ''' <summary>
        ''' Serialized as a ReasonCodes wrapper holding one ReasonCode element per entry, each laid
        ''' out by InsNCFScoreReasonCode with Code before Description. Nothing omits the wrapper. An
        ''' empty wrapper in the input yields a zero-length array rather than Nothing, so readers
        ''' should allow for both.
        ''' </summary>
        Private reasonCodesField() As InsNCFScoreReasonCode
        
        ''' <summary>
        ''' DuplicateMessage and DuplicateReferenceNumber are independent strings. Nothing here
        ''' requires one to be set when the other is.
        ''' </summary>
        Private duplicateMessageField As String
        
        Private duplicateReferenceNumberField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Status uses the same enum-plus-flag pair as Classification. Incoming Status text that
        ''' matches no ScoreStatusEnum member makes deserialization throw, rather than leaving the
        ''' default in place.
        ''' </summary>
        Private statusField As ScoreStatusEnum
        
        Private statusFieldSpecified As Boolean
        
        ''' <summary>
        ''' OriginalScoreDate is a string, unlike the Date fields of InsNCFReportIdentification. No
        ''' date format is enforced, and the text passes through unchanged.
        ''' </summary>
        Private originalScoreDateField As String
        
        '''<remarks/>
        Public Property Score() As String
            Get
                Return Me.scoreField
            End Get
            Set
                Me.scoreField = value
                Me.RaisePropertyChanged("Score")
            End Set
        End Property
        
        '''<remarks/>
        Public Property D2Carrier() As String
            Get
                Return Me.d2CarrierField
            End Get
            Set
                Me.d2CarrierField = value
                Me.RaisePropertyChanged("D2Carrier")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CarrierAccountNumber() As String
            Get
                Return Me.carrierAccountNumberField
            End Get
            Set
                Me.carrierAccountNumberField = value
                Me.RaisePropertyChanged("CarrierAccountNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModelId() As String
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                Me.RaisePropertyChanged("ModelId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModelLabel() As String
            Get
                Return Me.modelLabelField
            End Get
            Set
                Me.modelLabelField = value
                Me.RaisePropertyChanged("ModelLabel")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RatingState() As String
            Get
                Return Me.ratingStateField
            End Get
            Set
                Me.ratingStateField = value
                Me.RaisePropertyChanged("RatingState")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Classification() As AlertsClassification
            Get
                Return Me.classificationField
            End Get
            Set
                ' Assigning here leaves ClassificationSpecified as it was. A classification set on
                ' a new object with the flag still False is not written.
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set
                ' The flag raises its own notification, so bound views can react when a value
                ' starts or stops being part of the output.
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExclusionCode() As String
            Get
                Return Me.exclusionCodeField
            End Get
            Set
                Me.exclusionCodeField = value
                Me.RaisePropertyChanged("ExclusionCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExclusionMessage() As String
            Get
                Return Me.exclusionMessageField
            End Get
            Set
                Me.exclusionMessageField = value
                Me.RaisePropertyChanged("ExclusionMessage")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("ReasonCode", IsNullable:=false)>
        Public Property ReasonCodes() As InsNCFScoreReasonCode()
            Get
                ' The getter hands out the stored array itself. Replacing an entry through it
                ' changes this object without any PropertyChanged; only assigning a new array
                ' through the setter raises the event.
                Return Me.reasonCodesField
            End Get
            Set
                Me.reasonCodesField = value
                Me.RaisePropertyChanged("ReasonCodes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DuplicateMessage() As String
            Get
                Return Me.duplicateMessageField
            End Get
            Set
                Me.duplicateMessageField = value
                Me.RaisePropertyChanged("DuplicateMessage")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DuplicateReferenceNumber() As String
            Get
                Return Me.duplicateReferenceNumberField
            End Get
            Set
                Me.duplicateReferenceNumberField = value
                Me.RaisePropertyChanged("DuplicateReferenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As ScoreStatusEnum
            Get
                ' Reading Status without checking StatusSpecified gives the enum default even when
                ' the report carried no Status element.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set
                Me.statusFieldSpecified = value
                Me.RaisePropertyChanged("StatusSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalScoreDate() As String
            Get
                Return Me.originalScoreDateField
            End Get
            Set
                Me.originalScoreDateField = value
                Me.RaisePropertyChanged("OriginalScoreDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter of InsNCFAlertsScore reaches this helper, including the two Specified
        ''' flags. A single assignment therefore raises exactly one notification, named after the
        ''' property that was set.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Serializable(), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
     GeneratedCode("System.Xml", "4.8.3752.0")> _
    Partial Public Class InsNCFAlertsScoring
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every array here is written as a wrapper element named after the property, with items
        ''' named by XmlArrayItem. For example, Scores holds Score elements, FACS holds strings
        ''' written as FACText elements, and Remarks holds Remark elements.
        ''' </summary>
        Private scoresField() As InsNCFAlertsScore
        
        Private errorsField() As InsNCFAlertsError
        
        Private fACSField() As String
        
        ''' <summary>
        ''' General holds GeneralMessage objects, whose content is mostly XML attributes rather than
        ''' child elements.
        ''' </summary>
        Private generalField() As GeneralMessage
        
        Private remarksField() As String
        
        ''' <summary>
        ''' All members of this class are arrays, which are reference types. They need no Specified
        ''' flags: a Nothing array is simply omitted from the output.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage
        
        '''<remarks/>
        <XmlArrayItem("Score", IsNullable:=false)>
        Public Property Scores() As InsNCFAlertsScore()
            Get
                Return Me.scoresField
            End Get
            Set
                Me.scoresField = value
                Me.RaisePropertyChanged("Scores")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("Error", IsNullable:=false)>
        Public Property Errors() As InsNCFAlertsError()
            Get
                Return Me.errorsField
            End Get
            Set
                Me.errorsField = value
                Me.RaisePropertyChanged("Errors")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("FACText", IsNullable:=false)>
        Public Property FACS() As String()
            Get
                ' As with ReasonCodes, the stored array is returned directly, so edits to its
                ' entries bypass PropertyChanged.
                Return Me.fACSField
            End Get
            Set
                Me.fACSField = value
                Me.RaisePropertyChanged("FACS")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("GeneralMessage", IsNullable:=false)>
        Public Property General() As GeneralMessage()
            Get
                Return Me.generalField
            End Get
            Set
                Me.generalField = value
                Me.RaisePropertyChanged("General")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("Remark", IsNullable:=false)>
        Public Property Remarks() As String()
            Get
                Return Me.remarksField
            End Get
            Set
                Me.remarksField = value
                Me.RaisePropertyChanged("Remarks")
            End Set
        End Property
        
        '''<remarks/>
        <XmlArrayItem("Message", IsNullable:=false)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification pattern as the other classes in this namespace. Each class carries its
        ''' own copy of the event and this helper rather than sharing a base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Serializable(), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
     GeneratedCode("System.Xml", "4.8.3752.0")> _
    Partial Public Class GeneralMessage
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' MessageText is the only child element of GeneralMessage. Its Order governs element
        ''' sequence only; the XmlAttribute members are not elements and take no Order. Because the
        ''' type is declared anonymous, its XML shape is defined where it is used, here as the
        ''' GeneralMessage items of InsNCFAlertsScoring.
        ''' </summary>
        Private messageTextField As String
        
        ''' <summary>
        ''' Here Classification is an attribute on the GeneralMessage element, not a child element.
        ''' As in InsNCFAlertsScore, it is written only when ClassificationSpecified is True.
        ''' </summary>
        Private classificationField As AlertsClassification
        
        Private classificationFieldSpecified As Boolean
        
        ''' <summary>
        ''' NarrativeCode is free text, while NarrativeDescription is typed as NCFNarrativeCodeEnum.
        ''' Both are attributes, and nothing keeps them consistent, so setting one leaves the other
        ''' as it was.
        ''' </summary>
        Private narrativeCodeField As String
        
        Private narrativeDescriptionField As NCFNarrativeCodeEnum
        
        ''' <summary>
        ''' Controls whether the NarrativeDescription attribute is emitted. An attribute value
        ''' outside NCFNarrativeCodeEnum makes deserialization throw.
        ''' </summary>
        Private narrativeDescriptionFieldSpecified As Boolean
        
        '''<remarks/>
        <XmlElement(Order:=0)>
        Public Property MessageText() As String
            Get
                Return Me.messageTextField
            End Get
            Set
                Me.messageTextField = value
                Me.RaisePropertyChanged("MessageText")
            End Set
        End Property
        
        '''<remarks/>
        <XmlAttribute()>
        Public Property Classification() As AlertsClassification
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <XmlAttribute()>
        Public Property NarrativeCode() As String
            Get
                Return Me.narrativeCodeField
            End Get
            Set
                Me.narrativeCodeField = value
                Me.RaisePropertyChanged("NarrativeCode")
            End Set
        End Property
        
        '''<remarks/>
        <XmlAttribute()>
        Public Property NarrativeDescription() As NCFNarrativeCodeEnum
            Get
                Return Me.narrativeDescriptionField
            End Get
            Set
                ' Assigning a narrative description does not set NarrativeDescriptionSpecified, so
                ' it must be set separately for the attribute to appear.
                Me.narrativeDescriptionField = value
                Me.RaisePropertyChanged("NarrativeDescription")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property NarrativeDescriptionSpecified() As Boolean
            Get
                Return Me.narrativeDescriptionFieldSpecified
            End Get
            Set
                Me.narrativeDescriptionFieldSpecified = value
                Me.RaisePropertyChanged("NarrativeDescriptionSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Setters of the three Specified flags also pass through here, so listeners see those
        ''' flags change as well as the values they govern.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Serializable(), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
     GeneratedCode("System.Xml", "4.8.3752.0")> _
    Partial Public Class InsNCFReportIdentification
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private specialBillIdField As String
        
        Private reportTypeField As String
        
        Private reportCodeField As String
        
        Private reportUsageField As String
        
        ''' <summary>
        ''' ReportSequence and ReportCount are held as text. A count of "3" is neither checked
        ''' against the sequence nor used in any arithmetic here.
        ''' </summary>
        Private reportSequenceField As String
        
        Private reportCountField As String
        
        Private reportDescriptionField As String
        
        Private processingStatusField As String
        
        Private productGroupField As String
        
        ''' <summary>
        ''' Quoteback is stored and written back exactly as given, without any transformation.
        ''' </summary>
        Private quotebackField As String
        
        Private accountNumberField As String
        
        Private accountSuffixField As String
        
        ''' <summary>
        ''' The three Date fields have no Specified flags, so they are always written. An unset one
        ''' goes out as Date.MinValue, and input lacking the element leaves that default in place,
        ''' which readers cannot tell apart from a real value.
        ''' </summary>
        Private dateOfOrderField As [Date]
        
        Private dateOfReceiptField As [Date]
        
        Private dateOfCompletionField As [Date]
        
        Private referenceNumberField As String
        
        Private timeOfReportField As Time
        
        Private creditVendorField As String
        
        ''' <summary>
        ''' CreditVendorAvailable and CreditVendorHit are Booleans whose False default cannot be
        ''' told apart from an explicit False without checking the matching Specified flag. Input
        ''' may use the xs:boolean forms true, false, 1 or 0.
        ''' </summary>
        Private creditVendorAvailableField As Boolean
        
        Private creditVendorAvailableFieldSpecified As Boolean
        
        Private creditVendorHitField As Boolean
        
        Private creditVendorHitFieldSpecified As Boolean
        
        Private accountNameField As String
        
        ''' <summary>
        ''' LJSource, LJStatus and EHStatus each pair an enum with a Specified flag. Unrecognized
        ''' text for any of them makes deserialization throw.
        ''' </summary>
        Private lJSourceField As LJSourceIndicatorEnum
        
        Private lJSourceFieldSpecified As Boolean
        
        Private lJStatusField As LJStatusEnum
        
        Private lJStatusFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reading EHStatus without checking EHStatusSpecified returns the enum default even when
        ''' the report had no such element.
        ''' </summary>
        Private eHStatusField As EHStatusEnum
        
        Private eHStatusFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property SpecialBillId() As String
            Get
                Return Me.specialBillIdField
            End Get
            Set
                Me.specialBillIdField = value
                Me.RaisePropertyChanged("SpecialBillId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportSequence() As String
            Get
                Return Me.reportSequenceField
            End Get
            Set
                Me.reportSequenceField = value
                Me.RaisePropertyChanged("ReportSequence")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportCount() As String
            Get
                Return Me.reportCountField
            End Get
            Set
                Me.reportCountField = value
                Me.RaisePropertyChanged("ReportCount")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReportDescription() As String
            Get
                Return Me.reportDescriptionField
            End Get
            Set
                Me.reportDescriptionField = value
                Me.RaisePropertyChanged("ReportDescription")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProcessingStatus() As String
            Get
                Return Me.processingStatusField
            End Get
            Set
                Me.processingStatusField = value
                Me.RaisePropertyChanged("ProcessingStatus")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductGroup() As String
            Get
                Return Me.productGroupField
            End Get
            Set
                Me.productGroupField = value
                Me.RaisePropertyChanged("ProductGroup")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
                Me.RaisePropertyChanged("AccountNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountSuffix() As String
            Get
                Return Me.accountSuffixField
            End Get
            Set
                Me.accountSuffixField = value
                Me.RaisePropertyChanged("AccountSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOfOrder() As [Date]
            Get
                Return Me.dateOfOrderField
            End Get
            Set
                ' Setting a date raises PropertyChanged but has no effect on whether it is
                ' written, since dates are always written.
                Me.dateOfOrderField = value
                Me.RaisePropertyChanged("DateOfOrder")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOfReceipt() As [Date]
            Get
                Return Me.dateOfReceiptField
            End Get
            Set
                Me.dateOfReceiptField = value
                Me.RaisePropertyChanged("DateOfReceipt")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOfCompletion() As [Date]
            Get
                Return Me.dateOfCompletionField
            End Get
            Set
                Me.dateOfCompletionField = value
                Me.RaisePropertyChanged("DateOfCompletion")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeOfReport() As Time
            Get
                Return Me.timeOfReportField
            End Get
            Set
                Me.timeOfReportField = value
                Me.RaisePropertyChanged("TimeOfReport")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditVendor() As String
            Get
                Return Me.creditVendorField
            End Get
            Set
                Me.creditVendorField = value
                Me.RaisePropertyChanged("CreditVendor")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditVendorAvailable() As Boolean
            Get
                Return Me.creditVendorAvailableField
            End Get
            Set
                ' Assigning True here is not enough to emit the element;
                ' CreditVendorAvailableSpecified must also be True.
                Me.creditVendorAvailableField = value
                Me.RaisePropertyChanged("CreditVendorAvailable")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property CreditVendorAvailableSpecified() As Boolean
            Get
                Return Me.creditVendorAvailableFieldSpecified
            End Get
            Set
                Me.creditVendorAvailableFieldSpecified = value
                Me.RaisePropertyChanged("CreditVendorAvailableSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditVendorHit() As Boolean
            Get
                Return Me.creditVendorHitField
            End Get
            Set
                Me.creditVendorHitField = value
                Me.RaisePropertyChanged("CreditVendorHit")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property CreditVendorHitSpecified() As Boolean
            Get
                Return Me.creditVendorHitFieldSpecified
            End Get
            Set
                Me.creditVendorHitFieldSpecified = value
                Me.RaisePropertyChanged("CreditVendorHitSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountName() As String
            Get
                Return Me.accountNameField
            End Get
            Set
                Me.accountNameField = value
                Me.RaisePropertyChanged("AccountName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LJSource() As LJSourceIndicatorEnum
            Get
                Return Me.lJSourceField
            End Get
            Set
                Me.lJSourceField = value
                Me.RaisePropertyChanged("LJSource")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property LJSourceSpecified() As Boolean
            Get
                Return Me.lJSourceFieldSpecified
            End Get
            Set
                Me.lJSourceFieldSpecified = value
                Me.RaisePropertyChanged("LJSourceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LJStatus() As LJStatusEnum
            Get
                Return Me.lJStatusField
            End Get
            Set
                Me.lJStatusField = value
                Me.RaisePropertyChanged("LJStatus")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property LJStatusSpecified() As Boolean
            Get
                Return Me.lJStatusFieldSpecified
            End Get
            Set
                Me.lJStatusFieldSpecified = value
                Me.RaisePropertyChanged("LJStatusSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EHStatus() As EHStatusEnum
            Get
                Return Me.eHStatusField
            End Get
            Set
                Me.eHStatusField = value
                Me.RaisePropertyChanged("EHStatus")
            End Set
        End Property
        
        '''<remarks/>
        <XmlIgnore()>
        Public Property EHStatusSpecified() As Boolean
            Get
                Return Me.eHStatusFieldSpecified
            End Get
            Set
                Me.eHStatusFieldSpecified = value
                Me.RaisePropertyChanged("EHStatusSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class has the most Specified flags of the five, and each one passes through this
        ''' helper. Any change to how notifications are raised must be repeated in all five classes,
        ''' since each keeps its own copy.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy serves the same purpose as in the other classes: a concurrent
            ' unsubscribe cannot empty the delegate between the check and the call.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
