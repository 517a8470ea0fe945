' Declares XML-serializable data classes that all map to one XML namespace: a result record whose
' Messages property holds a container of five message arrays and whose InputEcho property holds
' the submitted identity fields, plus a small standalone code-and-text pair. Each class keeps its
' data in private backing fields. Its property setters assign the field first and then raise
' PropertyChanged through the class's own protected RaisePropertyChanged, so listeners always read
' the new value. Every Integer and Boolean member is paired with an XmlIgnore'd Specified flag
' that the serializer checks to decide whether the element is written at all, so callers must set
' both. Reference-typed members left as Nothing are omitted from the XML.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Groups report messages into five categories, each a separate array, so a message's category
    ''' is decided only by which array holds it. The XmlType namespace puts the type's child
    ''' elements in that namespace, so elements arriving in another namespace are not matched and
    ''' the matching properties stay Nothing. DebuggerStepThrough makes the debugger step over these
    ''' accessors rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class IAMInstantIDReportMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' These fields start as Nothing, not as empty arrays, so a new instance writes none of the
        ''' five wrapper elements until a caller assigns an array.
        ''' </summary>
        Private generalField() As InsuranceReportMessage

        Private searchField() As InsuranceReportMessage

        Private resultField() As InsuranceReportMessage

        Private developedField() As InsuranceReportMessage

        Private supplementaryField() As InsuranceReportMessage

        ''' <summary>
        ''' Serializes as a General wrapper element with one Message child per array item. Because
        ''' IsNullable is False, a Nothing entry inside the array is skipped rather than written as
        ''' a nil element. A Nothing array omits the wrapper, while a zero-length array writes an
        ''' empty wrapper. Example: three items with the middle one Nothing produce two Message
        ''' children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property General() As InsuranceReportMessage()
            Get
                Return Me.generalField
            End Get
            Set(value As InsuranceReportMessage())
                ' The setter stores the caller's array reference as is, so later changes to that
                ' array's items show through here without any PropertyChanged being raised.
                Me.generalField = value
                ' Raised after the assignment and on every set, even when the same array is
                ' assigned again, because no comparison with the old value is made.
                Me.RaisePropertyChanged("General")
            End Set
        End Property

        ''' <summary>
        ''' Same shape as General. All five categories use the item name Message, so on read only
        ''' the wrapper element name decides which array a message lands in.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property Search() As InsuranceReportMessage()
            Get
                Return Me.searchField
            End Get
            Set(value As InsuranceReportMessage())
                Me.searchField = value
                Me.RaisePropertyChanged("Search")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property Result() As InsuranceReportMessage()
            Get
                Return Me.resultField
            End Get
            Set(value As InsuranceReportMessage())
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property Developed() As InsuranceReportMessage()
            Get
                Return Me.developedField
            End Get
            Set(value As InsuranceReportMessage())
                Me.developedField = value
                Me.RaisePropertyChanged("Developed")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property Supplementary() As InsuranceReportMessage()
            Get
                Return Me.supplementaryField
            End Get
            Set(value As InsuranceReportMessage())
                Me.supplementaryField = value
                Me.RaisePropertyChanged("Supplementary")
            End Set
        End Property

        ''' <summary>
        ''' VB creates a hidden PropertyChangedEvent field for this event, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called by every setter in this class. The string passed must match the property name
        ''' exactly, because bound listeners compare it, so renaming a property without changing its
        ''' string makes notifications miss. It is Protected so that a derived class can raise
        ''' notifications for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means that a handler removed on another
            ' thread between the check and the call cannot turn the call into a
            ' NullReferenceException.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Runs every attached handler synchronously on the setting thread, with this
                ' instance as sender. An exception from a handler propagates out of the property
                ' setter after the field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds one code and its text. Unlike the other classes here, its elements carry explicit
    ''' Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class TelematicsOnDemandReasonCode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private textField As String

        ''' <summary>
        ''' Order 0 makes Code come before Text in the XML regardless of declaration order. Once any
        ''' element member of a class carries Order, the serializer requires Order on all of them. A
        ''' property added here without Order makes creating a serializer for this type fail with
        ''' InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        ''' <summary>
        ''' Both values are plain strings with no check on format or length. Nothing omits the
        ''' element, while an empty string writes an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set(value As String)
                Me.textField = value
                Me.RaisePropertyChanged("Text")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as the other classes, but this is a separate copy, so a change to
        ''' notification behaviour must be repeated in each class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Aggregates one result: nested objects for messages, echoed input and verification details,
    ''' arrays for repeated sections, and Integer and Boolean flags and counts. Every Integer and
    ''' Boolean member has a Specified companion. The reference members have none, since Nothing
    ''' already means absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class IAMInstantIDResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' No field is initialised, so a fresh instance has every reference Nothing, every count 0
        ''' and every flag False with its Specified companion False. Such an instance serializes as
        ''' an element with no children.
        ''' </summary>
        Private messagesField As IAMInstantIDReportMessages

        Private inputEchoField As IAMInputEcho

        Private uniqueIdField As String

        Private verifiedInputField As IAMVerifiedInput

        Private dOBVerifiedField As Boolean

        ''' <summary>
        ''' The value and its Specified flag are stored separately. The serializer writes
        ''' dOBVerifiedField only when this flag is True, which is how a sent False is told apart
        ''' from no value.
        ''' </summary>
        Private dOBVerifiedFieldSpecified As Boolean

        Private nameAddressSSNSummaryField As Integer

        Private nameAddressSSNSummaryFieldSpecified As Boolean

        Private nameAddressPhoneField As IAMNameAddressPhone

        Private comprehensiveVerificationIndexField As Integer

        Private comprehensiveVerificationIndexFieldSpecified As Boolean

        Private comprehensiveVerificationField As IAMComprehensiveVerificationStruct

        Private customComprehensiveVerificationField As IAMCustomComprehensiveVerificationStruct

        Private riskIndicatorsField() As IAMSequencedRiskIndicator

        Private potentialFollowupActionsField() As IAMRiskIndicator

        Private inputCorrectedField As IAMInputCorrected

        Private newAreaCodeField As IAMNewAreaCode

        Private reversePhoneField As IAMIdentityReversePhone

        Private phoneOfNameAddressField As String

        Private sSNInfoField As IAMSSNInfo

        Private chronologyHistoriesField() As IAMChronologyHistory

        Private watchListsField() As IAMWatchList

        Private additionalScore1Field As String

        Private additionalScore2Field As String

        Private currentNameField As Name

        Private additionalLastNamesField() As IAMAdditionalLastName

        Private modelsField() As IAMModelSequenced

        Private redFlagsReportField As IAMRedFlagsReport

        Private passportValidatedField As Boolean

        Private passportValidatedFieldSpecified As Boolean

        Private foundSSNCountField As Integer

        Private foundSSNCountFieldSpecified As Boolean

        Private decedentInfoField As IAMDecedentInfo

        Private dOBMatchLevelField As Integer

        Private dOBMatchLevelFieldSpecified As Boolean

        Private sSNFoundForLexIDField As Boolean

        Private sSNFoundForLexIDFieldSpecified As Boolean

        Private addressPOBoxField As Boolean

        Private addressPOBoxFieldSpecified As Boolean

        Private addressCMRAField As Boolean

        Private addressCMRAFieldSpecified As Boolean

        Private instantIDVersionField As String

        Private phoneLineTypeField As String

        Private bureauDeletedField As Boolean

        Private bureauDeletedFieldSpecified As Boolean

        Private iTINExpiredField As Boolean

        Private iTINExpiredFieldSpecified As Boolean

        Private transactionDetailsExField As TransactionDetailsEx

        Private formattedReportField As FormattedReportInfo

        ''' <summary>
        ''' Messages holds the container class declared above, so the five message categories appear
        ''' one level down under a Messages element.
        ''' </summary>
        Public Property Messages() As IAMInstantIDReportMessages
            Get
                Return Me.messagesField
            End Get
            Set(value As IAMInstantIDReportMessages)
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <summary>
        ''' InputEcho nests the class declared below, so the echoed fields appear as children of an
        ''' InputEcho element.
        ''' </summary>
        Public Property InputEcho() As IAMInputEcho
            Get
                Return Me.inputEchoField
            End Get
            Set(value As IAMInputEcho)
                Me.inputEchoField = value
                Me.RaisePropertyChanged("InputEcho")
            End Set
        End Property

        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set(value As String)
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        Public Property VerifiedInput() As IAMVerifiedInput
            Get
                Return Me.verifiedInputField
            End Get
            Set(value As IAMVerifiedInput)
                Me.verifiedInputField = value
                Me.RaisePropertyChanged("VerifiedInput")
            End Set
        End Property

        ''' <summary>
        ''' Setting DOBVerified does not touch DOBVerifiedSpecified. To send a value the caller must
        ''' also set DOBVerifiedSpecified to True, or the element is dropped from the output. Each
        ''' setter raises its own PropertyChanged, so setting both gives two notifications.
        ''' </summary>
        Public Property DOBVerified() As Boolean
            Get
                Return Me.dOBVerifiedField
            End Get
            Set(value As Boolean)
                Me.dOBVerifiedField = value
                Me.RaisePropertyChanged("DOBVerified")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it
        ''' because its name is the value property's name plus Specified. On read it is set to True
        ''' when the DOBVerified element is present and stays False otherwise.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DOBVerifiedSpecified() As Boolean
            Get
                Return Me.dOBVerifiedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dOBVerifiedFieldSpecified = value
                Me.RaisePropertyChanged("DOBVerifiedSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Example: NameAddressSSNSummary = 0 with its Specified flag False writes nothing, while
        ''' the same 0 with the flag True writes an element containing 0. On read, a missing element
        ''' leaves the value 0 and the flag False, which is how a real zero is told from no data.
        ''' </summary>
        Public Property NameAddressSSNSummary() As Integer
            Get
                Return Me.nameAddressSSNSummaryField
            End Get
            Set(value As Integer)
                Me.nameAddressSSNSummaryField = value
                Me.RaisePropertyChanged("NameAddressSSNSummary")
            End Set
        End Property

        ''' <summary>
        ''' The serializer pairs this flag with NameAddressSSNSummary by name only. If either
        ''' property is renamed, the pairing breaks silently and the element is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property NameAddressSSNSummarySpecified() As Boolean
            Get
                Return Me.nameAddressSSNSummaryFieldSpecified
            End Get
            Set(value As Boolean)
                Me.nameAddressSSNSummaryFieldSpecified = value
                Me.RaisePropertyChanged("NameAddressSSNSummarySpecified")
            End Set
        End Property

        Public Property NameAddressPhone() As IAMNameAddressPhone
            Get
                Return Me.nameAddressPhoneField
            End Get
            Set(value As IAMNameAddressPhone)
                Me.nameAddressPhoneField = value
                Me.RaisePropertyChanged("NameAddressPhone")
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer with no range check. Any value stored, including a negative one, is
        ''' written as is once its Specified flag is set.
        ''' </summary>
        Public Property ComprehensiveVerificationIndex() As Integer
            Get
                Return Me.comprehensiveVerificationIndexField
            End Get
            Set(value As Integer)
                Me.comprehensiveVerificationIndexField = value
                Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ComprehensiveVerificationIndexSpecified() As Boolean
            Get
                Return Me.comprehensiveVerificationIndexFieldSpecified
            End Get
            Set(value As Boolean)
                Me.comprehensiveVerificationIndexFieldSpecified = value
                Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
            End Set
        End Property

        Public Property ComprehensiveVerification() As IAMComprehensiveVerificationStruct
            Get
                Return Me.comprehensiveVerificationField
            End Get
            Set(value As IAMComprehensiveVerificationStruct)
                Me.comprehensiveVerificationField = value
                Me.RaisePropertyChanged("ComprehensiveVerification")
            End Set
        End Property

        Public Property CustomComprehensiveVerification() As IAMCustomComprehensiveVerificationStruct
            Get
                Return Me.customComprehensiveVerificationField
            End Get
            Set(value As IAMCustomComprehensiveVerificationStruct)
                Me.customComprehensiveVerificationField = value
                Me.RaisePropertyChanged("CustomComprehensiveVerification")
            End Set
        End Property

        ''' <summary>
        ''' Items are written as RiskIndicator elements inside a RiskIndicators wrapper. The XML
        ''' must use the item element name, not the type name IAMSequencedRiskIndicator.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=False)> _
        Public Property RiskIndicators() As IAMSequencedRiskIndicator()
            Get
                Return Me.riskIndicatorsField
            End Get
            Set(value As IAMSequencedRiskIndicator())
                Me.riskIndicatorsField = value
                Me.RaisePropertyChanged("RiskIndicators")
            End Set
        End Property

        ''' <summary>
        ''' Items of type IAMRiskIndicator are written as FollowupAction elements under a
        ''' PotentialFollowupActions wrapper. Incoming items named RiskIndicator inside this wrapper
        ''' would not fill this array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=False)> _
        Public Property PotentialFollowupActions() As IAMRiskIndicator()
            Get
                Return Me.potentialFollowupActionsField
            End Get
            Set(value As IAMRiskIndicator())
                Me.potentialFollowupActionsField = value
                Me.RaisePropertyChanged("PotentialFollowupActions")
            End Set
        End Property

        Public Property InputCorrected() As IAMInputCorrected
            Get
                Return Me.inputCorrectedField
            End Get
            Set(value As IAMInputCorrected)
                Me.inputCorrectedField = value
                Me.RaisePropertyChanged("InputCorrected")
            End Set
        End Property

        Public Property NewAreaCode() As IAMNewAreaCode
            Get
                Return Me.newAreaCodeField
            End Get
            Set(value As IAMNewAreaCode)
                Me.newAreaCodeField = value
                Me.RaisePropertyChanged("NewAreaCode")
            End Set
        End Property

        Public Property ReversePhone() As IAMIdentityReversePhone
            Get
                Return Me.reversePhoneField
            End Get
            Set(value As IAMIdentityReversePhone)
                Me.reversePhoneField = value
                Me.RaisePropertyChanged("ReversePhone")
            End Set
        End Property

        ''' <summary>
        ''' A plain string with no format check. Nothing omits the element, while an empty string
        ''' writes an empty one.
        ''' </summary>
        Public Property PhoneOfNameAddress() As String
            Get
                Return Me.phoneOfNameAddressField
            End Get
            Set(value As String)
                Me.phoneOfNameAddressField = value
                Me.RaisePropertyChanged("PhoneOfNameAddress")
            End Set
        End Property

        Public Property SSNInfo() As IAMSSNInfo
            Get
                Return Me.sSNInfoField
            End Get
            Set(value As IAMSSNInfo)
                Me.sSNInfoField = value
                Me.RaisePropertyChanged("SSNInfo")
            End Set
        End Property

        ''' <summary>
        ''' Items are written as ChronologyHistory elements. As with the other IsNullable False
        ''' arrays, Nothing entries are skipped, and a Nothing array omits the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ChronologyHistory", IsNullable:=False)> _
        Public Property ChronologyHistories() As IAMChronologyHistory()
            Get
                Return Me.chronologyHistoriesField
            End Get
            Set(value As IAMChronologyHistory())
                Me.chronologyHistoriesField = value
                Me.RaisePropertyChanged("ChronologyHistories")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("WatchList", IsNullable:=False)> _
        Public Property WatchLists() As IAMWatchList()
            Get
                Return Me.watchListsField
            End Get
            Set(value As IAMWatchList())
                Me.watchListsField = value
                Me.RaisePropertyChanged("WatchLists")
            End Set
        End Property

        ''' <summary>
        ''' AdditionalScore1 and AdditionalScore2 are strings, not numbers. No numeric validation
        ''' happens here, and any parsing into a score is left to the caller.
        ''' </summary>
        Public Property AdditionalScore1() As String
            Get
                Return Me.additionalScore1Field
            End Get
            Set(value As String)
                Me.additionalScore1Field = value
                Me.RaisePropertyChanged("AdditionalScore1")
            End Set
        End Property

        Public Property AdditionalScore2() As String
            Get
                Return Me.additionalScore2Field
            End Get
            Set(value As String)
                Me.additionalScore2Field = value
                Me.RaisePropertyChanged("AdditionalScore2")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same Name type as IAMInputEcho's Name property, so both serialize to the same
        ''' element shape.
        ''' </summary>
        Public Property CurrentName() As Name
            Get
                Return Me.currentNameField
            End Get
            Set(value As Name)
                Me.currentNameField = value
                Me.RaisePropertyChanged("CurrentName")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("AdditionalLastName", IsNullable:=False)> _
        Public Property AdditionalLastNames() As IAMAdditionalLastName()
            Get
                Return Me.additionalLastNamesField
            End Get
            Set(value As IAMAdditionalLastName())
                Me.additionalLastNamesField = value
                Me.RaisePropertyChanged("AdditionalLastNames")
            End Set
        End Property

        ''' <summary>
        ''' Items of type IAMModelSequenced are written as Model elements inside a Models wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=False)> _
        Public Property Models() As IAMModelSequenced()
            Get
                Return Me.modelsField
            End Get
            Set(value As IAMModelSequenced())
                Me.modelsField = value
                Me.RaisePropertyChanged("Models")
            End Set
        End Property

        Public Property RedFlagsReport() As IAMRedFlagsReport
            Get
                Return Me.redFlagsReportField
            End Get
            Set(value As IAMRedFlagsReport)
                Me.redFlagsReportField = value
                Me.RaisePropertyChanged("RedFlagsReport")
            End Set
        End Property

        Public Property PassportValidated() As Boolean
            Get
                Return Me.passportValidatedField
            End Get
            Set(value As Boolean)
                Me.passportValidatedField = value
                Me.RaisePropertyChanged("PassportValidated")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PassportValidatedSpecified() As Boolean
            Get
                Return Me.passportValidatedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.passportValidatedFieldSpecified = value
                Me.RaisePropertyChanged("PassportValidatedSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A count of 0 is sent only when FoundSSNCountSpecified is True. With the flag False, the
        ''' count is not sent whatever its value.
        ''' </summary>
        Public Property FoundSSNCount() As Integer
            Get
                Return Me.foundSSNCountField
            End Get
            Set(value As Integer)
                Me.foundSSNCountField = value
                Me.RaisePropertyChanged("FoundSSNCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FoundSSNCountSpecified() As Boolean
            Get
                Return Me.foundSSNCountFieldSpecified
            End Get
            Set(value As Boolean)
                Me.foundSSNCountFieldSpecified = value
                Me.RaisePropertyChanged("FoundSSNCountSpecified")
            End Set
        End Property

        Public Property DecedentInfo() As IAMDecedentInfo
            Get
                Return Me.decedentInfoField
            End Get
            Set(value As IAMDecedentInfo)
                Me.decedentInfoField = value
                Me.RaisePropertyChanged("DecedentInfo")
            End Set
        End Property

        ''' <summary>
        ''' An unbounded Integer. The class applies no range to it and does not relate it to
        ''' DOBVerified.
        ''' </summary>
        Public Property DOBMatchLevel() As Integer
            Get
                Return Me.dOBMatchLevelField
            End Get
            Set(value As Integer)
                Me.dOBMatchLevelField = value
                Me.RaisePropertyChanged("DOBMatchLevel")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DOBMatchLevelSpecified() As Boolean
            Get
                Return Me.dOBMatchLevelFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dOBMatchLevelFieldSpecified = value
                Me.RaisePropertyChanged("DOBMatchLevelSpecified")
            End Set
        End Property

        Public Property SSNFoundForLexID() As Boolean
            Get
                Return Me.sSNFoundForLexIDField
            End Get
            Set(value As Boolean)
                Me.sSNFoundForLexIDField = value
                Me.RaisePropertyChanged("SSNFoundForLexID")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SSNFoundForLexIDSpecified() As Boolean
            Get
                Return Me.sSNFoundForLexIDFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sSNFoundForLexIDFieldSpecified = value
                Me.RaisePropertyChanged("SSNFoundForLexIDSpecified")
            End Set
        End Property

        Public Property AddressPOBox() As Boolean
            Get
                Return Me.addressPOBoxField
            End Get
            Set(value As Boolean)
                Me.addressPOBoxField = value
                Me.RaisePropertyChanged("AddressPOBox")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AddressPOBoxSpecified() As Boolean
            Get
                Return Me.addressPOBoxFieldSpecified
            End Get
            Set(value As Boolean)
                Me.addressPOBoxFieldSpecified = value
                Me.RaisePropertyChanged("AddressPOBoxSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same value-plus-Specified pairing. AddressPOBox and AddressCMRA are
        ''' independent, and nothing here stops both from being True.
        ''' </summary>
        Public Property AddressCMRA() As Boolean
            Get
                Return Me.addressCMRAField
            End Get
            Set(value As Boolean)
                Me.addressCMRAField = value
                Me.RaisePropertyChanged("AddressCMRA")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AddressCMRASpecified() As Boolean
            Get
                Return Me.addressCMRAFieldSpecified
            End Get
            Set(value As Boolean)
                Me.addressCMRAFieldSpecified = value
                Me.RaisePropertyChanged("AddressCMRASpecified")
            End Set
        End Property

        ''' <summary>
        ''' InstantIDVersion and PhoneLineType are free strings. No set of allowed values is
        ''' enforced here.
        ''' </summary>
        Public Property InstantIDVersion() As String
            Get
                Return Me.instantIDVersionField
            End Get
            Set(value As String)
                Me.instantIDVersionField = value
                Me.RaisePropertyChanged("InstantIDVersion")
            End Set
        End Property

        Public Property PhoneLineType() As String
            Get
                Return Me.phoneLineTypeField
            End Get
            Set(value As String)
                Me.phoneLineTypeField = value
                Me.RaisePropertyChanged("PhoneLineType")
            End Set
        End Property

        Public Property BureauDeleted() As Boolean
            Get
                Return Me.bureauDeletedField
            End Get
            Set(value As Boolean)
                Me.bureauDeletedField = value
                Me.RaisePropertyChanged("BureauDeleted")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BureauDeletedSpecified() As Boolean
            Get
                Return Me.bureauDeletedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.bureauDeletedFieldSpecified = value
                Me.RaisePropertyChanged("BureauDeletedSpecified")
            End Set
        End Property

        ''' <summary>
        ''' ITINExpired and BureauDeleted follow the same pairing. Their Specified flags must be set
        ''' by the caller before they are sent.
        ''' </summary>
        Public Property ITINExpired() As Boolean
            Get
                Return Me.iTINExpiredField
            End Get
            Set(value As Boolean)
                Me.iTINExpiredField = value
                Me.RaisePropertyChanged("ITINExpired")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ITINExpiredSpecified() As Boolean
            Get
                Return Me.iTINExpiredFieldSpecified
            End Get
            Set(value As Boolean)
                Me.iTINExpiredFieldSpecified = value
                Me.RaisePropertyChanged("ITINExpiredSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The property has the same name as its type. In the As clause the name still resolves to
        ''' the type TransactionDetailsEx.
        ''' </summary>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set(value As TransactionDetailsEx)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        ''' <summary>
        ''' No member of this class carries Order, so the serializer writes members in the order it
        ''' discovers them, which in practice follows declaration order. Inserting or moving a
        ''' property can therefore change element order in the output.
        ''' </summary>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set(value As FormattedReportInfo)
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called by every setter of this class, including the Specified flags, so a UI bound to a
        ''' value and its flag sees separate notifications for each.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Echoes the identity input. Name, address, license, passport and application time are nested
    ''' objects, and most other values are plain strings. Age, UseDOBFilter and DOBRadius each have
    ''' a Specified companion that must be set for them to be written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class IAMInputEcho
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As Name

        Private addressField As AddressType

        ''' <summary>
        ''' The brackets make Date an ordinary type name rather than the VB keyword that aliases
        ''' System.DateTime, so this field uses a type named Date that is in scope. It has no
        ''' Specified companion, so Nothing is what marks it absent.
        ''' </summary>
        Private dOBField As [Date]

        Private ageField As Integer

        Private ageFieldSpecified As Boolean

        ''' <summary>
        ''' SSN and SSNLast4 are independent strings. Nothing here keeps SSNLast4 consistent with
        ''' the end of SSN, and either can be set alone.
        ''' </summary>
        Private sSNField As String

        Private sSNLast4Field As String

        Private driversLicenseField As DriversLicense

        Private iPAddressField As String

        Private homePhoneField As String

        Private workPhoneField As String

        Private useDOBFilterField As Boolean

        Private useDOBFilterFieldSpecified As Boolean

        ''' <summary>
        ''' DOBRadius and UseDOBFilter are stored independently. The class does not require either
        ''' one when the other is set.
        ''' </summary>
        Private dOBRadiusField As Integer

        Private dOBRadiusFieldSpecified As Boolean

        Private passportField As Passport

        Private genderField As String

        Private emailField As String

        Private channelField As String

        Private incomeField As String

        Private ownOrRentField As String

        Private locationIdentifierField As String

        Private otherApplicationIdentifier1Field As String

        Private otherApplicationIdentifier2Field As String

        Private otherApplicationIdentifier3Field As String

        ''' <summary>
        ''' ApplicationDateTime uses the PrecisionDateTime type rather than a .NET DateTime, so its
        ''' XML shape is set by that type.
        ''' </summary>
        Private applicationDateTimeField As PrecisionDateTime

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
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

        ''' <summary>
        ''' Age is independent of DOB. The class neither computes one from the other nor checks
        ''' them, so the two can disagree.
        ''' </summary>
        Public Property Age() As Integer
            Get
                Return Me.ageField
            End Get
            Set(value As Integer)
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property

        ''' <summary>
        ''' With AgeSpecified False, Age is not written even when it is nonzero. On read, this flag
        ''' becomes True only if an Age element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set(value As Boolean)
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        Public Property SSNLast4() As String
            Get
                Return Me.sSNLast4Field
            End Get
            Set(value As String)
                Me.sSNLast4Field = value
                Me.RaisePropertyChanged("SSNLast4")
            End Set
        End Property

        Public Property DriversLicense() As DriversLicense
            Get
                Return Me.driversLicenseField
            End Get
            Set(value As DriversLicense)
                Me.driversLicenseField = value
                Me.RaisePropertyChanged("DriversLicense")
            End Set
        End Property

        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set(value As String)
                Me.iPAddressField = value
                Me.RaisePropertyChanged("IPAddress")
            End Set
        End Property

        ''' <summary>
        ''' HomePhone and WorkPhone are separate free strings with no format check. Either can be
        ''' Nothing, which omits its element.
        ''' </summary>
        Public Property HomePhone() As String
            Get
                Return Me.homePhoneField
            End Get
            Set(value As String)
                Me.homePhoneField = value
                Me.RaisePropertyChanged("HomePhone")
            End Set
        End Property

        Public Property WorkPhone() As String
            Get
                Return Me.workPhoneField
            End Get
            Set(value As String)
                Me.workPhoneField = value
                Me.RaisePropertyChanged("WorkPhone")
            End Set
        End Property

        Public Property UseDOBFilter() As Boolean
            Get
                Return Me.useDOBFilterField
            End Get
            Set(value As Boolean)
                Me.useDOBFilterField = value
                Me.RaisePropertyChanged("UseDOBFilter")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property UseDOBFilterSpecified() As Boolean
            Get
                Return Me.useDOBFilterFieldSpecified
            End Get
            Set(value As Boolean)
                Me.useDOBFilterFieldSpecified = value
                Me.RaisePropertyChanged("UseDOBFilterSpecified")
            End Set
        End Property

        Public Property DOBRadius() As Integer
            Get
                Return Me.dOBRadiusField
            End Get
            Set(value As Integer)
                Me.dOBRadiusField = value
                Me.RaisePropertyChanged("DOBRadius")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DOBRadiusSpecified() As Boolean
            Get
                Return Me.dOBRadiusFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dOBRadiusFieldSpecified = value
                Me.RaisePropertyChanged("DOBRadiusSpecified")
            End Set
        End Property

        Public Property Passport() As Passport
            Get
                Return Me.passportField
            End Get
            Set(value As Passport)
                Me.passportField = value
                Me.RaisePropertyChanged("Passport")
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set(value As String)
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(value As String)
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property

        ''' <summary>
        ''' Channel, Income and OwnOrRent are free-form strings. Income is not numeric here, so any
        ''' arithmetic on it needs parsing by the caller.
        ''' </summary>
        Public Property Channel() As String
            Get
                Return Me.channelField
            End Get
            Set(value As String)
                Me.channelField = value
                Me.RaisePropertyChanged("Channel")
            End Set
        End Property

        Public Property Income() As String
            Get
                Return Me.incomeField
            End Get
            Set(value As String)
                Me.incomeField = value
                Me.RaisePropertyChanged("Income")
            End Set
        End Property

        Public Property OwnOrRent() As String
            Get
                Return Me.ownOrRentField
            End Get
            Set(value As String)
                Me.ownOrRentField = value
                Me.RaisePropertyChanged("OwnOrRent")
            End Set
        End Property

        Public Property LocationIdentifier() As String
            Get
                Return Me.locationIdentifierField
            End Get
            Set(value As String)
                Me.locationIdentifierField = value
                Me.RaisePropertyChanged("LocationIdentifier")
            End Set
        End Property

        ''' <summary>
        ''' Three numbered identifier slots stored without validation. The class gives them no
        ''' meaning beyond their element names.
        ''' </summary>
        Public Property OtherApplicationIdentifier1() As String
            Get
                Return Me.otherApplicationIdentifier1Field
            End Get
            Set(value As String)
                Me.otherApplicationIdentifier1Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier1")
            End Set
        End Property

        Public Property OtherApplicationIdentifier2() As String
            Get
                Return Me.otherApplicationIdentifier2Field
            End Get
            Set(value As String)
                Me.otherApplicationIdentifier2Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier2")
            End Set
        End Property

        Public Property OtherApplicationIdentifier3() As String
            Get
                Return Me.otherApplicationIdentifier3Field
            End Get
            Set(value As String)
                Me.otherApplicationIdentifier3Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier3")
            End Set
        End Property

        Public Property ApplicationDateTime() As PrecisionDateTime
            Get
                Return Me.applicationDateTimeField
            End Get
            Set(value As PrecisionDateTime)
                Me.applicationDateTimeField = value
                Me.RaisePropertyChanged("ApplicationDateTime")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Matches the other copies in this namespace. A setter whose name string is misspelled
        ''' still compiles, and listeners then never see that property change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
