' Defines four XmlSerializer-mapped data classes in one XML namespace. InstantIDResult is the
' root, and it holds an InstantIDReportMessages, an InputEcho and a VerifiedInput among its many
' child objects, scalars and arrays. When a document is read, XmlSerializer fills each private
' field by calling the public property setters element by element; when one is written, it reads
' them back through the getters. Every setter stores the value and then raises PropertyChanged
' with the property's name, so a listener sees each assignment, including those the deserializer
' makes. Optional Boolean and Integer elements are tracked by paired ...Specified flags, and these
' must be kept in step with their values by hand.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Root result type. The XmlType attribute reads and writes this type's child elements in the
    ''' namespace given there, so incoming elements in another namespace are not mapped onto these
    ''' properties. Serializable also allows runtime serialization of the whole object graph, which
    ''' needs every referenced child type to be serializable as well. DebuggerStepThrough makes
    ''' step-into pass over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InstantIDResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Object-valued fields like this one keep their default when the matching element is
        ''' absent from the XML, so readers of a result should check them before descending into
        ''' them.
        ''' </summary>
        Private messagesField As InstantIDReportMessages
        
        Private inputEchoField As InputEcho
        
        Private uniqueIdField As String
        
        Private verifiedInputField As VerifiedInput
        
        ''' <summary>
        ''' Value-type fields cannot hold Nothing. A missing element and an element carrying false
        ''' therefore both leave this at False, and only the companion flag below tells the two
        ''' cases apart.
        ''' </summary>
        Private dOBVerifiedField As Boolean
        
        ''' <summary>
        ''' XmlSerializer sets this to True only when it reads a DOBVerified element, and on writing
        ''' it emits DOBVerified only if this is True. Example: a result without the element gives
        ''' DOBVerified = False with this False, while an element holding false gives False with
        ''' this True.
        ''' </summary>
        Private dOBVerifiedFieldSpecified As Boolean
        
        ''' <summary>
        ''' An Integer defaults to 0, so a 0 here is ambiguous until NameAddressSSNSummarySpecified
        ''' is checked. An absent element gives 0 with the flag False; an element holding 0 gives 0
        ''' with the flag True.
        ''' </summary>
        Private nameAddressSSNSummaryField As Integer
        
        Private nameAddressSSNSummaryFieldSpecified As Boolean
        
        Private nameAddressPhoneField As NameAddressPhone
        
        Private comprehensiveVerificationIndexField As Integer
        
        Private comprehensiveVerificationIndexFieldSpecified As Boolean
        
        Private comprehensiveVerificationField As ComprehensiveVerificationStruct
        
        Private customComprehensiveVerificationField As CustomComprehensiveVerificationStruct
        
        ''' <summary>
        ''' Arrays stay Nothing when their wrapper element is absent, so loops over this field need
        ''' a Nothing check first. An empty wrapper element yields a zero-length array instead.
        ''' </summary>
        Private riskIndicatorsField() As SequencedRiskIndicator
        
        ''' <summary>
        ''' Holds RiskIndicator items, not the SequencedRiskIndicator type used for RiskIndicators.
        ''' Its children are named FollowupAction in the XML, as set by the attribute on
        ''' PotentialFollowupActions.
        ''' </summary>
        Private potentialFollowupActionsField() As RiskIndicator
        
        Private inputCorrectedField As InputCorrected
        
        Private newAreaCodeField As NewAreaCode
        
        Private reversePhoneField As IdentityReversePhone
        
        Private phoneOfNameAddressField As String
        
        Private sSNInfoField As SSNInfo
        
        Private chronologyHistoriesField() As ChronologyHistory
        
        Private watchListsField() As WatchList
        
        ''' <summary>
        ''' Both additional score fields are kept as text exactly as received, and nothing in these
        ''' classes parses them. Any numeric use must convert them in the caller and cope with empty
        ''' or non-numeric strings.
        ''' </summary>
        Private additionalScore1Field As String
        
        Private additionalScore2Field As String
        
        Private currentNameField As [Name]
        
        Private additionalLastNamesField() As AdditionalLastName
        
        Private modelsField() As ModelSequenced
        
        Private redFlagsReportField As RedFlagsReport
        
        Private passportValidatedField As Boolean
        
        Private passportValidatedFieldSpecified As Boolean
        
        Private foundSSNCountField As Integer
        
        Private foundSSNCountFieldSpecified As Boolean
        
        Private decedentInfoField As DecedentInfo
        
        Private dOBMatchLevelField As Integer
        
        Private dOBMatchLevelFieldSpecified As Boolean
        
        Private sSNFoundForLexIDField As Boolean
        
        Private sSNFoundForLexIDFieldSpecified As Boolean
        
        Private addressPOBoxField As Boolean
        
        Private addressPOBoxFieldSpecified As Boolean
        
        Private addressCMRAField As Boolean
        
        Private addressCMRAFieldSpecified As Boolean
        
        Private instantIDVersionField As String
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        Private formattedReportField As FormattedReportInfo
        
        ''' <summary>
        ''' Every property in these classes has this shape. The setter stores the value first and
        ''' raises PropertyChanged second, so a handler that reads the property back sees the new
        ''' value. No comparison with the old value is made, so assigning the same value still
        ''' raises the event, and each element XmlSerializer reads raises one event too.
        ''' </summary>
        Public Property Messages() As InstantIDReportMessages
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                ' This literal must match the property name exactly, because listeners such as
                ' data bindings match on it. Renaming a property without changing the literal
                ' silently stops its notifications.
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        Public Property InputEcho() As InputEcho
            Get
                Return Me.inputEchoField
            End Get
            Set
                Me.inputEchoField = value
                Me.RaisePropertyChanged("InputEcho")
            End Set
        End Property
        
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        Public Property VerifiedInput() As VerifiedInput
            Get
                Return Me.verifiedInputField
            End Get
            Set
                Me.verifiedInputField = value
                Me.RaisePropertyChanged("VerifiedInput")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning DOBVerified does not touch DOBVerifiedSpecified. Code that builds a result for
        ''' writing must also set DOBVerifiedSpecified = True, or XmlSerializer leaves the element
        ''' out even when the value is True.
        ''' </summary>
        Public Property DOBVerified() As Boolean
            Get
                Return Me.dOBVerifiedField
            End Get
            Set
                Me.dOBVerifiedField = value
                Me.RaisePropertyChanged("DOBVerified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag itself from becoming an element. XmlSerializer still finds it
        ''' by its name, which is the value property's name plus Specified, so renaming either side
        ''' of the pair breaks the link between them.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBVerifiedSpecified() As Boolean
            Get
                Return Me.dOBVerifiedFieldSpecified
            End Get
            Set
                Me.dOBVerifiedFieldSpecified = value
                Me.RaisePropertyChanged("DOBVerifiedSpecified")
            End Set
        End Property
        
        Public Property NameAddressSSNSummary() As Integer
            Get
                Return Me.nameAddressSSNSummaryField
            End Get
            Set
                Me.nameAddressSSNSummaryField = value
                Me.RaisePropertyChanged("NameAddressSSNSummary")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NameAddressSSNSummarySpecified() As Boolean
            Get
                Return Me.nameAddressSSNSummaryFieldSpecified
            End Get
            Set
                Me.nameAddressSSNSummaryFieldSpecified = value
                Me.RaisePropertyChanged("NameAddressSSNSummarySpecified")
            End Set
        End Property
        
        Public Property NameAddressPhone() As NameAddressPhone
            Get
                Return Me.nameAddressPhoneField
            End Get
            Set
                Me.nameAddressPhoneField = value
                Me.RaisePropertyChanged("NameAddressPhone")
            End Set
        End Property
        
        Public Property ComprehensiveVerificationIndex() As Integer
            Get
                Return Me.comprehensiveVerificationIndexField
            End Get
            Set
                Me.comprehensiveVerificationIndexField = value
                Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
            End Set
        End Property
        
        ''' <summary>
        ''' Read this before trusting ComprehensiveVerificationIndex. An index of 0 with this False
        ''' means the element was not present at all, not that the index was zero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ComprehensiveVerificationIndexSpecified() As Boolean
            Get
                Return Me.comprehensiveVerificationIndexFieldSpecified
            End Get
            Set
                Me.comprehensiveVerificationIndexFieldSpecified = value
                Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
            End Set
        End Property
        
        Public Property ComprehensiveVerification() As ComprehensiveVerificationStruct
            Get
                Return Me.comprehensiveVerificationField
            End Get
            Set
                Me.comprehensiveVerificationField = value
                Me.RaisePropertyChanged("ComprehensiveVerification")
            End Set
        End Property
        
        Public Property CustomComprehensiveVerification() As CustomComprehensiveVerificationStruct
            Get
                Return Me.customComprehensiveVerificationField
            End Get
            Set
                Me.customComprehensiveVerificationField = value
                Me.RaisePropertyChanged("CustomComprehensiveVerification")
            End Set
        End Property
        
        ''' <summary>
        ''' Maps to a RiskIndicators wrapper element whose children are each named RiskIndicator.
        ''' IsNullable False means a Nothing entry in the array is skipped on writing, not emitted
        ''' as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=false)>  _
        Public Property RiskIndicators() As SequencedRiskIndicator()
            Get
                ' Returns the stored array itself, not a copy. Changing an element through it
                ' alters this object's state without raising PropertyChanged; to notify listeners,
                ' assign a whole array through the setter.
                Return Me.riskIndicatorsField
            End Get
            Set
                Me.riskIndicatorsField = value
                Me.RaisePropertyChanged("RiskIndicators")
            End Set
        End Property
        
        ''' <summary>
        ''' Children are read and written under the element name FollowupAction even though their
        ''' type is RiskIndicator. Children named after the type would not fill this array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=false)>  _
        Public Property PotentialFollowupActions() As RiskIndicator()
            Get
                Return Me.potentialFollowupActionsField
            End Get
            Set
                Me.potentialFollowupActionsField = value
                Me.RaisePropertyChanged("PotentialFollowupActions")
            End Set
        End Property
        
        Public Property InputCorrected() As InputCorrected
            Get
                Return Me.inputCorrectedField
            End Get
            Set
                Me.inputCorrectedField = value
                Me.RaisePropertyChanged("InputCorrected")
            End Set
        End Property
        
        Public Property NewAreaCode() As NewAreaCode
            Get
                Return Me.newAreaCodeField
            End Get
            Set
                Me.newAreaCodeField = value
                Me.RaisePropertyChanged("NewAreaCode")
            End Set
        End Property
        
        Public Property ReversePhone() As IdentityReversePhone
            Get
                Return Me.reversePhoneField
            End Get
            Set
                Me.reversePhoneField = value
                Me.RaisePropertyChanged("ReversePhone")
            End Set
        End Property
        
        Public Property PhoneOfNameAddress() As String
            Get
                Return Me.phoneOfNameAddressField
            End Get
            Set
                Me.phoneOfNameAddressField = value
                Me.RaisePropertyChanged("PhoneOfNameAddress")
            End Set
        End Property
        
        Public Property SSNInfo() As SSNInfo
            Get
                Return Me.sSNInfoField
            End Get
            Set
                Me.sSNInfoField = value
                Me.RaisePropertyChanged("SSNInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' With no element name given, each child element takes the default name derived from the
        ''' item type, here ChronologyHistory. IsNullable False again drops Nothing entries on
        ''' writing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ChronologyHistories() As ChronologyHistory()
            Get
                Return Me.chronologyHistoriesField
            End Get
            Set
                Me.chronologyHistoriesField = value
                Me.RaisePropertyChanged("ChronologyHistories")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property WatchLists() As WatchList()
            Get
                Return Me.watchListsField
            End Get
            Set
                Me.watchListsField = value
                Me.RaisePropertyChanged("WatchLists")
            End Set
        End Property
        
        Public Property AdditionalScore1() As String
            Get
                Return Me.additionalScore1Field
            End Get
            Set
                Me.additionalScore1Field = value
                Me.RaisePropertyChanged("AdditionalScore1")
            End Set
        End Property
        
        Public Property AdditionalScore2() As String
            Get
                Return Me.additionalScore2Field
            End Get
            Set
                Me.additionalScore2Field = value
                Me.RaisePropertyChanged("AdditionalScore2")
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same Name type as InputEcho.Name and VerifiedInput.Name. Assigning replaces the
        ''' reference and raises one event; later edits inside that object are not reported by this
        ''' class.
        ''' </summary>
        Public Property CurrentName() As [Name]
            Get
                Return Me.currentNameField
            End Get
            Set
                Me.currentNameField = value
                Me.RaisePropertyChanged("CurrentName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property AdditionalLastNames() As AdditionalLastName()
            Get
                Return Me.additionalLastNamesField
            End Get
            Set
                Me.additionalLastNamesField = value
                Me.RaisePropertyChanged("AdditionalLastNames")
            End Set
        End Property
        
        ''' <summary>
        ''' The item element is named Model while the item type is ModelSequenced, so the XML name
        ''' and the .NET type name differ. A change to either must keep the attribute in line with
        ''' the schema.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=false)>  _
        Public Property Models() As ModelSequenced()
            Get
                Return Me.modelsField
            End Get
            Set
                Me.modelsField = value
                Me.RaisePropertyChanged("Models")
            End Set
        End Property
        
        Public Property RedFlagsReport() As RedFlagsReport
            Get
                Return Me.redFlagsReportField
            End Get
            Set
                Me.redFlagsReportField = value
                Me.RaisePropertyChanged("RedFlagsReport")
            End Set
        End Property
        
        Public Property PassportValidated() As Boolean
            Get
                Return Me.passportValidatedField
            End Get
            Set
                Me.passportValidatedField = value
                Me.RaisePropertyChanged("PassportValidated")
            End Set
        End Property
        
        ''' <summary>
        ''' Needed because False is also what PassportValidated holds when the element is missing.
        ''' Check this flag first when reading, and set it True alongside the value when building a
        ''' result.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PassportValidatedSpecified() As Boolean
            Get
                Return Me.passportValidatedFieldSpecified
            End Get
            Set
                Me.passportValidatedFieldSpecified = value
                Me.RaisePropertyChanged("PassportValidatedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A count of 0 is a real answer only when FoundSSNCountSpecified is True. With the flag
        ''' False, the 0 is just the Integer default left by a missing element.
        ''' </summary>
        Public Property FoundSSNCount() As Integer
            Get
                Return Me.foundSSNCountField
            End Get
            Set
                Me.foundSSNCountField = value
                Me.RaisePropertyChanged("FoundSSNCount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FoundSSNCountSpecified() As Boolean
            Get
                Return Me.foundSSNCountFieldSpecified
            End Get
            Set
                Me.foundSSNCountFieldSpecified = value
                Me.RaisePropertyChanged("FoundSSNCountSpecified")
            End Set
        End Property
        
        Public Property DecedentInfo() As DecedentInfo
            Get
                Return Me.decedentInfoField
            End Get
            Set
                Me.decedentInfoField = value
                Me.RaisePropertyChanged("DecedentInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a plain Integer with no range check in this class, so any number the XML
        ''' carries is accepted. DOBMatchLevelSpecified, not the value, shows whether the element
        ''' was present.
        ''' </summary>
        Public Property DOBMatchLevel() As Integer
            Get
                Return Me.dOBMatchLevelField
            End Get
            Set
                Me.dOBMatchLevelField = value
                Me.RaisePropertyChanged("DOBMatchLevel")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBMatchLevelSpecified() As Boolean
            Get
                Return Me.dOBMatchLevelFieldSpecified
            End Get
            Set
                Me.dOBMatchLevelFieldSpecified = value
                Me.RaisePropertyChanged("DOBMatchLevelSpecified")
            End Set
        End Property
        
        Public Property SSNFoundForLexID() As Boolean
            Get
                Return Me.sSNFoundForLexIDField
            End Get
            Set
                Me.sSNFoundForLexIDField = value
                Me.RaisePropertyChanged("SSNFoundForLexID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SSNFoundForLexIDSpecified() As Boolean
            Get
                Return Me.sSNFoundForLexIDFieldSpecified
            End Get
            Set
                Me.sSNFoundForLexIDFieldSpecified = value
                Me.RaisePropertyChanged("SSNFoundForLexIDSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' AddressPOBox and AddressCMRA each follow the value-plus-Specified pattern on their own.
        ''' One being specified says nothing about whether the other is.
        ''' </summary>
        Public Property AddressPOBox() As Boolean
            Get
                Return Me.addressPOBoxField
            End Get
            Set
                Me.addressPOBoxField = value
                Me.RaisePropertyChanged("AddressPOBox")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddressPOBoxSpecified() As Boolean
            Get
                Return Me.addressPOBoxFieldSpecified
            End Get
            Set
                Me.addressPOBoxFieldSpecified = value
                Me.RaisePropertyChanged("AddressPOBoxSpecified")
            End Set
        End Property
        
        Public Property AddressCMRA() As Boolean
            Get
                Return Me.addressCMRAField
            End Get
            Set
                Me.addressCMRAField = value
                Me.RaisePropertyChanged("AddressCMRA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddressCMRASpecified() As Boolean
            Get
                Return Me.addressCMRAFieldSpecified
            End Get
            Set
                Me.addressCMRAFieldSpecified = value
                Me.RaisePropertyChanged("AddressCMRASpecified")
            End Set
        End Property
        
        Public Property InstantIDVersion() As String
            Get
                Return Me.instantIDVersionField
            End Get
            Set
                Me.instantIDVersionField = value
                Me.RaisePropertyChanged("InstantIDVersion")
            End Set
        End Property
        
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        ''' <summary>
        ''' As with the other object-valued members, only replacing the reference raises an event
        ''' here. Changes made later inside the FormattedReportInfo object are not reported by this
        ''' class.
        ''' </summary>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance has one event. Child objects raise their own, so a listener on a result
        ''' hears nothing about changes inside Messages, InputEcho or other nested objects unless it
        ''' also subscribes to them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters work without
        ''' subscribers. The method is Protected so a derived class can raise notifications for its
        ''' own members; each class in this namespace declares its own copy.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups messages into five arrays of the same item type, each serialized as its own wrapper
    ''' element with Message children. A message belongs to whichever array it was read into;
    ''' nothing here merges, orders or de-duplicates them.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InstantIDReportMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private generalField() As InsuranceReportMessage
        
        Private searchField() As InsuranceReportMessage
        
        Private resultField() As InsuranceReportMessage
        
        Private developedField() As InsuranceReportMessage
        
        Private supplementaryField() As InsuranceReportMessage
        
        ''' <summary>
        ''' All five properties share the item name Message, so the wrapper element's name alone
        ''' decides which array a message lands in.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property General() As InsuranceReportMessage()
            Get
                Return Me.generalField
            End Get
            Set
                Me.generalField = value
                Me.RaisePropertyChanged("General")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Search() As InsuranceReportMessage()
            Get
                Return Me.searchField
            End Get
            Set
                Me.searchField = value
                Me.RaisePropertyChanged("Search")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Result() As InsuranceReportMessage()
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Developed() As InsuranceReportMessage()
            Get
                Return Me.developedField
            End Get
            Set
                Me.developedField = value
                Me.RaisePropertyChanged("Developed")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Supplementary() As InsuranceReportMessage()
            Get
                Return Me.supplementaryField
            End Get
            Set
                Me.supplementaryField = value
                Me.RaisePropertyChanged("Supplementary")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a flat set of person and application fields, mostly strings held exactly as set or
    ''' read with no format checks. Only the three Integer and Boolean members, Age, UseDOBFilter
    ''' and DOBRadius, have Specified flags.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InputEcho
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As [Name]
        
        Private addressField As AddressType
        
        ''' <summary>
        ''' Typed as the bracketed identifier [Date], which VB resolves by name lookup rather than
        ''' as the built-in Date keyword type. Unlike Age, it has no Specified flag.
        ''' </summary>
        Private dOBField As [Date]
        
        Private ageField As Integer
        
        ''' <summary>
        ''' Age and this flag travel together. An age of 0 read from XML and a missing Age element
        ''' both leave Age at 0, and only this flag separates them.
        ''' </summary>
        Private ageFieldSpecified As Boolean
        
        Private sSNField As String
        
        Private sSNLast4Field As String
        
        Private driversLicenseField As DriversLicense
        
        Private iPAddressField As String
        
        Private homePhoneField As String
        
        Private workPhoneField As String
        
        ''' <summary>
        ''' UseDOBFilter and DOBRadius are separate optional elements, each with its own flag. This
        ''' class does not tie them together, so setting DOBRadius and its flag writes a radius even
        ''' when UseDOBFilter is unspecified.
        ''' </summary>
        Private useDOBFilterField As Boolean
        
        Private useDOBFilterFieldSpecified As Boolean
        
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
        ''' A PrecisionDateTime object rather than a .NET date value, so any conversion to DateTime
        ''' happens outside this class.
        ''' </summary>
        Private applicationDateTimeField As PrecisionDateTime
        
        Public Property Name() As [Name]
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        Public Property Age() As Integer
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SSN and SSNLast4 are independent strings. Nothing here checks that SSNLast4 matches the
        ''' end of SSN or limits either one's length.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property
        
        Public Property SSNLast4() As String
            Get
                Return Me.sSNLast4Field
            End Get
            Set
                Me.sSNLast4Field = value
                Me.RaisePropertyChanged("SSNLast4")
            End Set
        End Property
        
        Public Property DriversLicense() As DriversLicense
            Get
                Return Me.driversLicenseField
            End Get
            Set
                Me.driversLicenseField = value
                Me.RaisePropertyChanged("DriversLicense")
            End Set
        End Property
        
        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
                Me.RaisePropertyChanged("IPAddress")
            End Set
        End Property
        
        Public Property HomePhone() As String
            Get
                Return Me.homePhoneField
            End Get
            Set
                Me.homePhoneField = value
                Me.RaisePropertyChanged("HomePhone")
            End Set
        End Property
        
        Public Property WorkPhone() As String
            Get
                Return Me.workPhoneField
            End Get
            Set
                Me.workPhoneField = value
                Me.RaisePropertyChanged("WorkPhone")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this to True on an outgoing object changes nothing in the XML until
        ''' UseDOBFilterSpecified is also True. On reading, the serializer sets both when the
        ''' element is present.
        ''' </summary>
        Public Property UseDOBFilter() As Boolean
            Get
                Return Me.useDOBFilterField
            End Get
            Set
                Me.useDOBFilterField = value
                Me.RaisePropertyChanged("UseDOBFilter")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UseDOBFilterSpecified() As Boolean
            Get
                Return Me.useDOBFilterFieldSpecified
            End Get
            Set
                Me.useDOBFilterFieldSpecified = value
                Me.RaisePropertyChanged("UseDOBFilterSpecified")
            End Set
        End Property
        
        Public Property DOBRadius() As Integer
            Get
                Return Me.dOBRadiusField
            End Get
            Set
                Me.dOBRadiusField = value
                Me.RaisePropertyChanged("DOBRadius")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBRadiusSpecified() As Boolean
            Get
                Return Me.dOBRadiusFieldSpecified
            End Get
            Set
                Me.dOBRadiusFieldSpecified = value
                Me.RaisePropertyChanged("DOBRadiusSpecified")
            End Set
        End Property
        
        Public Property Passport() As Passport
            Get
                Return Me.passportField
            End Get
            Set
                Me.passportField = value
                Me.RaisePropertyChanged("Passport")
            End Set
        End Property
        
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property
        
        Public Property Channel() As String
            Get
                Return Me.channelField
            End Get
            Set
                Me.channelField = value
                Me.RaisePropertyChanged("Channel")
            End Set
        End Property
        
        Public Property Income() As String
            Get
                Return Me.incomeField
            End Get
            Set
                Me.incomeField = value
                Me.RaisePropertyChanged("Income")
            End Set
        End Property
        
        Public Property OwnOrRent() As String
            Get
                Return Me.ownOrRentField
            End Get
            Set
                Me.ownOrRentField = value
                Me.RaisePropertyChanged("OwnOrRent")
            End Set
        End Property
        
        Public Property LocationIdentifier() As String
            Get
                Return Me.locationIdentifierField
            End Get
            Set
                Me.locationIdentifierField = value
                Me.RaisePropertyChanged("LocationIdentifier")
            End Set
        End Property
        
        Public Property OtherApplicationIdentifier1() As String
            Get
                Return Me.otherApplicationIdentifier1Field
            End Get
            Set
                Me.otherApplicationIdentifier1Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier1")
            End Set
        End Property
        
        Public Property OtherApplicationIdentifier2() As String
            Get
                Return Me.otherApplicationIdentifier2Field
            End Get
            Set
                Me.otherApplicationIdentifier2Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier2")
            End Set
        End Property
        
        Public Property OtherApplicationIdentifier3() As String
            Get
                Return Me.otherApplicationIdentifier3Field
            End Get
            Set
                Me.otherApplicationIdentifier3Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier3")
            End Set
        End Property
        
        Public Property ApplicationDateTime() As PrecisionDateTime
            Get
                Return Me.applicationDateTimeField
            End Get
            Set
                Me.applicationDateTimeField = value
                Me.RaisePropertyChanged("ApplicationDateTime")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A six-member record with no Specified flags, since none of its members is a Boolean or
    ''' Integer. It shares the Name and AddressType types with InputEcho.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VerifiedInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As [Name]
        
        Private addressField As AddressType
        
        Private sSNField As String
        
        Private homePhoneField As String
        
        ''' <summary>
        ''' A MaskableDate, a different type from the [Date] used by InputEcho.DOB, so the two DOB
        ''' properties share a name but not a type.
        ''' </summary>
        Private dOBField As MaskableDate
        
        Private driverLicenseNumberField As String
        
        Public Property Name() As [Name]
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property
        
        Public Property HomePhone() As String
            Get
                Return Me.homePhoneField
            End Get
            Set
                Me.homePhoneField = value
                Me.RaisePropertyChanged("HomePhone")
            End Set
        End Property
        
        Public Property DOB() As MaskableDate
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        ''' <summary>
        ''' Only a license number string here, whereas InputEcho carries a whole DriversLicense
        ''' object. The element name is DriverLicenseNumber, with no s after Driver.
        ''' </summary>
        Public Property DriverLicenseNumber() As String
            Get
                Return Me.driverLicenseNumberField
            End Get
            Set
                Me.driverLicenseNumberField = value
                Me.RaisePropertyChanged("DriverLicenseNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in the other classes. The event argument carries only the
        ''' property name, not the old or new value, so a listener must read the property again to
        ''' get it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
