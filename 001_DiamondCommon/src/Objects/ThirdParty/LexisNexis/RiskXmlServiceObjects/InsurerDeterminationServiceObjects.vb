' Defines XML-serializable data classes for an insurance rule-plan web service response:
' TransactionDetailsEx carries processing status, reason codes, a transaction id and a list of
' service exceptions, and nests a TransactionDetails with timing, routing and quote-back data. The
' other classes are further nested records: routing nodes, name/value pairs, a formatted report,
' decedent details and red flags with sequenced risk indicators. Every class works the same way: a
' private backing field per property, and a setter that stores the value and then raises
' PropertyChanged through the class's own RaisePropertyChanged helper. XmlSerializer fills these
' objects through the public properties and reads them back the same way. Value-type members that
' may be absent from the XML are paired with an XxxSpecified flag, so a missing element can be
' told apart from a zero or False.
Option Strict On
Option Explicit On

Imports Insuresoft.RuleEngine.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Top-level result record. AnonymousType:=True maps it to an inline complex type in the schema
    ''' rather than a named one, and the XmlType namespace puts its child elements in the rule-plan
    ''' XML namespace. The attributes tell the debugger to step over these accessors and tell the
    ''' designer to open the file as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
         System.SerializableAttribute(),
         System.Diagnostics.DebuggerStepThroughAttribute(),
         System.ComponentModel.DesignerCategoryAttribute("code"),
         System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1", AnonymousType:=True)>
    Public Class TransactionDetailsEx
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nested transaction record. It is a reference type, so a null value is simply left out of
        ''' the XML on serialization, with no Specified flag needed.
        ''' </summary>
        Private transactionDetailsField As TransactionDetails

        ''' <summary>
        ''' The status, message, reason and review fields are kept as raw strings exactly as the XML
        ''' carries them; nothing here parses, validates or limits them to a fixed set of codes.
        ''' </summary>
        Private processingStatusField As String

        Private processingMessageField As String

        Private productProcessingStatusField As String

        Private productTransactionStatusField As String

        Private transactionReasonCodeField As String

        Private transactionReasonDescriptionField As String

        Private reviewStatusField As String

        Private transactionIdField As String

        ''' <summary>
        ''' Service exceptions. After deserialization this stays null when the Exceptions element is
        ''' missing; callers should check for Nothing before looping over it.
        ''' </summary>
        Private exceptionsField() As WsException

        Public Property TransactionDetails() As TransactionDetails
            Get
                Return Me.transactionDetailsField
            End Get
            Set(value As TransactionDetails)
                ' The field is stored before the event is raised, so a handler that reads the
                ' property back sees the new value rather than the old one.
                Me.transactionDetailsField = value
                ' The event fires on every assignment, even when the new value equals the old one.
                ' The string must match the property name exactly, so renaming the property means
                ' editing this literal too.
                Me.RaisePropertyChanged("TransactionDetails")
            End Set
        End Property

        Public Property ProcessingStatus() As String
            Get
                Return Me.processingStatusField
            End Get
            Set(value As String)
                Me.processingStatusField = value
                Me.RaisePropertyChanged("ProcessingStatus")
            End Set
        End Property

        Public Property ProcessingMessage() As String
            Get
                Return Me.processingMessageField
            End Get
            Set(value As String)
                Me.processingMessageField = value
                Me.RaisePropertyChanged("ProcessingMessage")
            End Set
        End Property

        Public Property ProductProcessingStatus() As String
            Get
                Return Me.productProcessingStatusField
            End Get
            Set(value As String)
                Me.productProcessingStatusField = value
                Me.RaisePropertyChanged("ProductProcessingStatus")
            End Set
        End Property

        Public Property ProductTransactionStatus() As String
            Get
                Return Me.productTransactionStatusField
            End Get
            Set(value As String)
                Me.productTransactionStatusField = value
                Me.RaisePropertyChanged("ProductTransactionStatus")
            End Set
        End Property

        Public Property TransactionReasonCode() As String
            Get
                Return Me.transactionReasonCodeField
            End Get
            Set(value As String)
                Me.transactionReasonCodeField = value
                Me.RaisePropertyChanged("TransactionReasonCode")
            End Set
        End Property

        Public Property TransactionReasonDescription() As String
            Get
                Return Me.transactionReasonDescriptionField
            End Get
            Set(value As String)
                Me.transactionReasonDescriptionField = value
                Me.RaisePropertyChanged("TransactionReasonDescription")
            End Set
        End Property

        Public Property ReviewStatus() As String
            Get
                Return Me.reviewStatusField
            End Get
            Set(value As String)
                Me.reviewStatusField = value
                Me.RaisePropertyChanged("ReviewStatus")
            End Set
        End Property

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set(value As String)
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property

        ''' <summary>
        ''' The array is written as an Exceptions wrapper element with one Item child per entry.
        ''' IsNullable:=False means null entries are not written with an xsi:nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=False)>
        Public Property Exceptions() As WsException()
            Get
                Return Me.exceptionsField
            End Get
            Set(value As WsException())
                Me.exceptionsField = value
                Me.RaisePropertyChanged("Exceptions")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        ''' <summary>
        ''' Visual Basic backs this event with a hidden delegate field named PropertyChangedEvent,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a subscriber that detaches between the
            ' null check and the call cannot leave a null delegate to be invoked.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the raise is skipped, so setters
            ' also work when nothing is listening.
            If (Not (handler) Is Nothing) Then
                ' The sender is always Me, and the args carry only the property name, not the old
                ' or new value.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Inner transaction record held by TransactionDetailsEx.TransactionDetails. Like its parent it
    ''' is an anonymous schema type in the same XML namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
         System.SerializableAttribute(),
         System.Diagnostics.DebuggerStepThroughAttribute(),
         System.ComponentModel.DesignerCategoryAttribute("code"),
         System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1", AnonymousType:=True)>
    Public Class TransactionDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An Integer with no Specified companion, so it is always written; an unset instance
        ''' serializes RuleplanId as 0.
        ''' </summary>
        Private ruleplanIdField As Integer

        Private maxWaitSecondsField As Integer

        ''' <summary>
        ''' Presence flag for MaxWaitSeconds. Example: with MaxWaitSeconds = 0 and the flag False,
        ''' the element is left out; set the flag to True and the element is written with 0. When
        ''' reading, XmlSerializer sets the flag to True only if the element appeared in the XML.
        ''' </summary>
        Private maxWaitSecondsFieldSpecified As Boolean

        Private inquiryVersionField As String

        Private sidexInfoField As SidexInfo

        ''' <summary>
        ''' The three timestamps use PrecisionDateTime rather than Date, and each can be Nothing
        ''' independently when its element is absent.
        ''' </summary>
        Private dateTimeOrderedField As PrecisionDateTime

        Private dateTimeReceivedField As PrecisionDateTime

        Private dateTimeCompletedField As PrecisionDateTime

        ''' <summary>
        ''' Quote-back name/value pairs. Presumably the caller's own values are echoed back for
        ''' matching, but nothing here enforces that or checks for duplicate names.
        ''' </summary>
        Private quoteBacksField() As QBNameValuePair

        Public Property RuleplanId() As Integer
            Get
                Return Me.ruleplanIdField
            End Get
            Set(value As Integer)
                Me.ruleplanIdField = value
                Me.RaisePropertyChanged("RuleplanId")
            End Set
        End Property

        Public Property MaxWaitSeconds() As Integer
            Get
                Return Me.maxWaitSecondsField
            End Get
            Set(value As Integer)
                Me.maxWaitSecondsField = value
                Me.RaisePropertyChanged("MaxWaitSeconds")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer still recognises the
        ''' Specified suffix and uses the flag to decide whether MaxWaitSeconds is emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MaxWaitSecondsSpecified() As Boolean
            Get
                Return Me.maxWaitSecondsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.maxWaitSecondsFieldSpecified = value
                ' A change notification is raised for the flag too, so listeners see presence
                ' toggles separately from changes to MaxWaitSeconds itself.
                Me.RaisePropertyChanged("MaxWaitSecondsSpecified")
            End Set
        End Property

        Public Property InquiryVersion() As String
            Get
                Return Me.inquiryVersionField
            End Get
            Set(value As String)
                Me.inquiryVersionField = value
                Me.RaisePropertyChanged("InquiryVersion")
            End Set
        End Property

        Public Property SidexInfo() As SidexInfo
            Get
                Return Me.sidexInfoField
            End Get
            Set(value As SidexInfo)
                Me.sidexInfoField = value
                Me.RaisePropertyChanged("SidexInfo")
            End Set
        End Property

        Public Property DateTimeOrdered() As PrecisionDateTime
            Get
                Return Me.dateTimeOrderedField
            End Get
            Set(value As PrecisionDateTime)
                Me.dateTimeOrderedField = value
                Me.RaisePropertyChanged("DateTimeOrdered")
            End Set
        End Property

        Public Property DateTimeReceived() As PrecisionDateTime
            Get
                Return Me.dateTimeReceivedField
            End Get
            Set(value As PrecisionDateTime)
                Me.dateTimeReceivedField = value
                Me.RaisePropertyChanged("DateTimeReceived")
            End Set
        End Property

        Public Property DateTimeCompleted() As PrecisionDateTime
            Get
                Return Me.dateTimeCompletedField
            End Get
            Set(value As PrecisionDateTime)
                Me.dateTimeCompletedField = value
                Me.RaisePropertyChanged("DateTimeCompleted")
            End Set
        End Property

        ''' <summary>
        ''' Written as a QuoteBacks wrapper with one QuoteBack child element per pair.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("QuoteBack", IsNullable:=False)>
        Public Property QuoteBacks() As QBNameValuePair()
            Get
                Return Me.quoteBacksField
            End Get
            Set(value As QBNameValuePair())
                Me.quoteBacksField = value
                Me.RaisePropertyChanged("QuoteBacks")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Routing record with source, destination and return node strings. Without AnonymousType it
    ''' maps to a named schema type, so other types in the same namespace can refer to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
         System.SerializableAttribute(),
         System.Diagnostics.DebuggerStepThroughAttribute(),
         System.ComponentModel.DesignerCategoryAttribute("code"),
         System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class SidexInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private sourceNodeField As String

        Private destinationNodeField As String

        Private returnNodeField As String

        Public Property SourceNode() As String
            Get
                Return Me.sourceNodeField
            End Get
            Set(value As String)
                Me.sourceNodeField = value
                Me.RaisePropertyChanged("SourceNode")
            End Set
        End Property

        Public Property DestinationNode() As String
            Get
                Return Me.destinationNodeField
            End Get
            Set(value As String)
                Me.destinationNodeField = value
                Me.RaisePropertyChanged("DestinationNode")
            End Set
        End Property

        Public Property ReturnNode() As String
            Get
                Return Me.returnNodeField
            End Get
            Set(value As String)
                Me.returnNodeField = value
                Me.RaisePropertyChanged("ReturnNode")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' A single string name/value pair used by the QuoteBacks array; both parts may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
         System.SerializableAttribute(),
         System.Diagnostics.DebuggerStepThroughAttribute(),
         System.ComponentModel.DesignerCategoryAttribute("code"),
         System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class QBNameValuePair
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String

        Private valueField As String

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(newValue As String)
                ' The setter parameter is called newValue. Visual Basic identifiers ignore case,
                ' so the usual name value would read the same as the property's own name Value.
                Me.valueField = newValue
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Report payload with an optional encoded marker and an optional format. Encoded and Format
    ''' are value types, so each is paired with its own Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
         System.SerializableAttribute(),
         System.Diagnostics.DebuggerStepThroughAttribute(),
         System.ComponentModel.DesignerCategoryAttribute("code"),
         System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class FormattedReportInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private encodedField As Boolean

        ''' <summary>
        ''' Presence flag for Encoded. Example: Encoded False with this flag False leaves the
        ''' element out; with the flag True, an explicit false is written. Set it whenever Encoded
        ''' should appear in the output.
        ''' </summary>
        Private encodedFieldSpecified As Boolean

        ''' <summary>
        ''' Format is typed as ResultReturnFormat. Because it has a Specified companion, its default
        ''' value is not emitted unless FormatSpecified is True.
        ''' </summary>
        Private formatField As ResultReturnFormat

        Private formatFieldSpecified As Boolean

        ''' <summary>
        ''' The report body is kept as one string; nothing in this class decodes it, whatever
        ''' Encoded says.
        ''' </summary>
        Private reportField As String

        Public Property Encoded() As Boolean
            Get
                Return Me.encodedField
            End Get
            Set(value As Boolean)
                Me.encodedField = value
                Me.RaisePropertyChanged("Encoded")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EncodedSpecified() As Boolean
            Get
                Return Me.encodedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.encodedFieldSpecified = value
                Me.RaisePropertyChanged("EncodedSpecified")
            End Set
        End Property

        Public Property Format() As ResultReturnFormat
            Get
                Return Me.formatField
            End Get
            Set(value As ResultReturnFormat)
                Me.formatField = value
                Me.RaisePropertyChanged("Format")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FormatSpecified() As Boolean
            Get
                Return Me.formatFieldSpecified
            End Get
            Set(value As Boolean)
                Me.formatFieldSpecified = value
                Me.RaisePropertyChanged("FormatSpecified")
            End Set
        End Property

        Public Property Report() As String
            Get
                Return Me.reportField
            End Get
            Set(value As String)
                Me.reportField = value
                Me.RaisePropertyChanged("Report")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Decedent details: a Name object plus death and birth dates. All three are reference-typed,
    ''' so each can be absent on its own and no Specified flags are used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class IAMDecedentInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As Name

        ''' <summary>
        ''' The brackets make Date an ordinary identifier rather than the built-in Date keyword, so
        ''' this names a type called Date, not System.DateTime.
        ''' </summary>
        Private dODField As [Date]

        Private dOBField As [Date]

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property DOD() As [Date]
            Get
                Return Me.dODField
            End Get
            Set(value As [Date])
                Me.dODField = value
                Me.RaisePropertyChanged("DOD")
            End Set
        End Property

        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set(value As [Date])
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        ''' <summary>
        ''' Each class declares its own event and helper because all of them inherit directly from
        ''' Object and share no base class; a change to the raising pattern must be repeated in
        ''' every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' A named red flag holding a list of sequenced high-risk indicators.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class IAMRedFlag
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String

        Private highRiskIndicatorsField() As IAMSequencedRiskIndicator

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        ''' <summary>
        ''' Written as a HighRiskIndicators wrapper with one HighRiskIndicator child per entry;
        ''' array order follows document order, not the Sequence values.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("HighRiskIndicator", IsNullable:=False)>
        Public Property HighRiskIndicators() As IAMSequencedRiskIndicator()
            Get
                Return Me.highRiskIndicatorsField
            End Get
            Set(value As IAMSequencedRiskIndicator())
                Me.highRiskIndicatorsField = value
                Me.RaisePropertyChanged("HighRiskIndicators")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' One risk indicator: a code, a description and an optional integer sequence number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class IAMSequencedRiskIndicator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private riskCodeField As String

        Private descriptionField As String

        Private sequenceField As Integer

        ''' <summary>
        ''' Presence flag for Sequence. Example: an indicator read without a Sequence element has
        ''' Sequence 0 and this flag False, which is different from an explicit sequence of 0 with
        ''' the flag True; check the flag before ordering by Sequence.
        ''' </summary>
        Private sequenceFieldSpecified As Boolean

        Public Property RiskCode() As String
            Get
                Return Me.riskCodeField
            End Get
            Set(value As String)
                Me.riskCodeField = value
                Me.RaisePropertyChanged("RiskCode")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Property Sequence() As Integer
            Get
                Return Me.sequenceField
            End Get
            Set(value As Integer)
                Me.sequenceField = value
                Me.RaisePropertyChanged("Sequence")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property SequenceSpecified() As Boolean
            Get
                Return Me.sequenceFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sequenceFieldSpecified = value
                Me.RaisePropertyChanged("SequenceSpecified")
            End Set
        End Property

#Region "INotifyPropertyChanged Members"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same copy-then-invoke raise as the other classes, so any subscriber change during the
        ''' call cannot null out the delegate being invoked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

End Namespace
