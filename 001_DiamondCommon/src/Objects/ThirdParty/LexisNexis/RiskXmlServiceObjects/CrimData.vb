' Holds criminal-report and bankruptcy data as plain objects that XmlSerializer maps to and from
' XML elements in the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. CrimReportRecord
' gathers one person's identifying fields with arrays of offenses, prison terms, parole terms,
' aliases and activities. Each CrimReportOffense in turn points to nested appeal, arrest, court
' and court-sentence objects. BankruptcyMeeting, BankruptcyPerson and BankruptcyDebtor are
' separate small records that reuse AddressType. Every class follows one pattern: a private
' backing field per property, and a setter that stores the value and then raises PropertyChanged
' with the property's name, with no validation or conversion anywhere.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

''' <summary>
''' Serializable permits runtime serialization of the fields, and DebuggerStepThrough makes the
''' debugger step over these accessors. DesignerCategory("code") makes the designer open the class
''' as code. XmlType binds the type to the namespace that service XML must carry; if that string
''' changes, incoming elements no longer match and every property stays at its default.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CrimReportPrison
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Date fields are value types. When the XML lacks the element, the field keeps the default
    ''' Date (midnight, 1 January of year 1). With no matching Specified member, the serializer
    ''' always writes the element back out, so a missing date cannot be told apart from that
    ''' default.
    ''' </summary>
    Private admittedDateField As Date

    ''' <summary>
    ''' String fields start as Nothing, and XmlSerializer omits a Nothing string when writing. On
    ''' reading, an empty element yields "", so Nothing means the element was absent and "" means it
    ''' was present but blank.
    ''' </summary>
    Private currentStatusField As String

    Private custodyTypeField As String

    Private custodyTypeChangeDateField As Date

    ''' <summary>
    ''' GainTimeGranted is text while LastGainTime is a Date, so the two are kept exactly as
    ''' received and are never cross-checked here.
    ''' </summary>
    Private gainTimeGrantedField As String

    Private lastGainTimeField As Date

    Private locationField As String

    Private scheduledReleaseDateField As Date

    ''' <summary>
    ''' Sentence is free text with no parsing, unlike the three date properties of this class.
    ''' </summary>
    Private sentenceField As String

    '''<remarks/>
    Public Property AdmittedDate() As Date
        Get
            Return Me.admittedDateField
        End Get
        Set(ByVal value As Date)
            ' The value is assigned before the event is raised, so a handler that reads
            ' AdmittedDate inside PropertyChanged already sees the new value.
            Me.admittedDateField = value
            ' There is no equality check, so assigning the same date again still notifies
            ' listeners. The string must match the property name exactly, because binding
            ' listeners refresh by that name.
            Me.RaisePropertyChanged("AdmittedDate")
        End Set
    End Property

    '''<remarks/>
    Public Property CurrentStatus() As String
        Get
            Return Me.currentStatusField
        End Get
        Set(ByVal value As String)
            Me.currentStatusField = value
            Me.RaisePropertyChanged("CurrentStatus")
        End Set
    End Property

    '''<remarks/>
    Public Property CustodyType() As String
        Get
            Return Me.custodyTypeField
        End Get
        Set(ByVal value As String)
            Me.custodyTypeField = value
            Me.RaisePropertyChanged("CustodyType")
        End Set
    End Property

    '''<remarks/>
    Public Property CustodyTypeChangeDate() As Date
        Get
            Return Me.custodyTypeChangeDateField
        End Get
        Set(ByVal value As Date)
            Me.custodyTypeChangeDateField = value
            Me.RaisePropertyChanged("CustodyTypeChangeDate")
        End Set
    End Property

    '''<remarks/>
    Public Property GainTimeGranted() As String
        Get
            Return Me.gainTimeGrantedField
        End Get
        Set(ByVal value As String)
            Me.gainTimeGrantedField = value
            Me.RaisePropertyChanged("GainTimeGranted")
        End Set
    End Property

    '''<remarks/>
    Public Property LastGainTime() As Date
        Get
            Return Me.lastGainTimeField
        End Get
        Set(ByVal value As Date)
            Me.lastGainTimeField = value
            Me.RaisePropertyChanged("LastGainTime")
        End Set
    End Property

    '''<remarks/>
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set(ByVal value As String)
            Me.locationField = value
            Me.RaisePropertyChanged("Location")
        End Set
    End Property

    '''<remarks/>
    Public Property ScheduledReleaseDate() As Date
        Get
            ' Reading returns the stored value unchanged; an unset release date comes back as the
            ' default Date, not Nothing.
            Return Me.scheduledReleaseDateField
        End Get
        Set(ByVal value As Date)
            Me.scheduledReleaseDateField = value
            Me.RaisePropertyChanged("ScheduledReleaseDate")
        End Set
    End Property

    '''<remarks/>
    Public Property Sentence() As String
        Get
            Return Me.sentenceField
        End Get
        Set(ByVal value As String)
            Me.sentenceField = value
            Me.RaisePropertyChanged("Sentence")
        End Set
    End Property

    ''' <summary>
    ''' Handlers attached here are the only receivers of the notifications raised by every setter in
    ''' this class; with none attached, RaiseEvent does nothing.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Builds a fresh PropertyChangedEventArgs on each call and passes Me as the sender. It is
    ''' Protected, so a subclass can raise notifications for its own added properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CrimReportOffense
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' One offense within a criminal record. Its scalar fields hold charge and sentence details as
    ''' text and dates. The last four fields point to nested objects that stay Nothing whenever the
    ''' XML omits them.
    ''' </summary>
    Private adjudicationWithheldField As String

    Private caseNumberField As String

    Private caseTypeField As String

    Private caseTypeDescriptionField As String

    ''' <summary>
    ''' Count, NumberCounts and the term fields are strings, so values are kept exactly as received.
    ''' Any numeric use must parse them and cope with blank or non-numeric text.
    ''' </summary>
    Private countField As String

    Private countyField As String

    Private descriptionField As String

    ''' <summary>
    ''' MaximumTerm and MinimumTerm are independent strings; nothing here checks that one is at
    ''' least the other.
    ''' </summary>
    Private maximumTermField As String

    Private minimumTermField As String

    Private numberCountsField As String

    ''' <summary>
    ''' OffenseDate, SentenceDate and IncarcerationDate follow the same default-date rule as the
    ''' prison dates. Ordering or comparing them must first exclude that default value.
    ''' </summary>
    Private offenseDateField As Date

    Private offenseTypeField As String

    Private sentenceField As String

    Private sentenceLengthDescriptionField As String

    Private sentenceDateField As Date

    Private incarcerationDateField As Date

    ''' <summary>
    ''' The four nested references start as Nothing and are filled only when their child elements
    ''' are present, so callers must test each one before reading through it.
    ''' </summary>
    Private appealField As CrimReportAppeal

    Private arrestField As CrimReportArrest

    Private courtField As CrimReportCourt

    Private courtSentenceField As CrimReportCourtSentence

    '''<remarks/>
    Public Property AdjudicationWithheld() As String
        Get
            Return Me.adjudicationWithheldField
        End Get
        Set(ByVal value As String)
            Me.adjudicationWithheldField = value
            Me.RaisePropertyChanged("AdjudicationWithheld")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseNumber() As String
        Get
            Return Me.caseNumberField
        End Get
        Set(ByVal value As String)
            Me.caseNumberField = value
            Me.RaisePropertyChanged("CaseNumber")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseType() As String
        Get
            Return Me.caseTypeField
        End Get
        Set(ByVal value As String)
            Me.caseTypeField = value
            Me.RaisePropertyChanged("CaseType")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseTypeDescription() As String
        Get
            Return Me.caseTypeDescriptionField
        End Get
        Set(ByVal value As String)
            Me.caseTypeDescriptionField = value
            Me.RaisePropertyChanged("CaseTypeDescription")
        End Set
    End Property

    '''<remarks/>
    Public Property Count() As String
        Get
            Return Me.countField
        End Get
        Set(ByVal value As String)
            Me.countField = value
            ' "Count" here is just the element and notification name; the property has nothing to
            ' do with collection counting.
            Me.RaisePropertyChanged("Count")
        End Set
    End Property

    '''<remarks/>
    Public Property County() As String
        Get
            Return Me.countyField
        End Get
        Set(ByVal value As String)
            Me.countyField = value
            Me.RaisePropertyChanged("County")
        End Set
    End Property

    '''<remarks/>
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    '''<remarks/>
    Public Property MaximumTerm() As String
        Get
            Return Me.maximumTermField
        End Get
        Set(ByVal value As String)
            Me.maximumTermField = value
            Me.RaisePropertyChanged("MaximumTerm")
        End Set
    End Property

    '''<remarks/>
    Public Property MinimumTerm() As String
        Get
            Return Me.minimumTermField
        End Get
        Set(ByVal value As String)
            Me.minimumTermField = value
            Me.RaisePropertyChanged("MinimumTerm")
        End Set
    End Property

    '''<remarks/>
    Public Property NumberCounts() As String
        Get
            Return Me.numberCountsField
        End Get
        Set(ByVal value As String)
            Me.numberCountsField = value
            Me.RaisePropertyChanged("NumberCounts")
        End Set
    End Property

    '''<remarks/>
    Public Property OffenseDate() As Date
        Get
            Return Me.offenseDateField
        End Get
        Set(ByVal value As Date)
            Me.offenseDateField = value
            Me.RaisePropertyChanged("OffenseDate")
        End Set
    End Property

    '''<remarks/>
    Public Property OffenseType() As String
        Get
            Return Me.offenseTypeField
        End Get
        Set(ByVal value As String)
            Me.offenseTypeField = value
            Me.RaisePropertyChanged("OffenseType")
        End Set
    End Property

    '''<remarks/>
    Public Property Sentence() As String
        Get
            Return Me.sentenceField
        End Get
        Set(ByVal value As String)
            Me.sentenceField = value
            Me.RaisePropertyChanged("Sentence")
        End Set
    End Property

    '''<remarks/>
    Public Property SentenceLengthDescription() As String
        Get
            Return Me.sentenceLengthDescriptionField
        End Get
        Set(ByVal value As String)
            Me.sentenceLengthDescriptionField = value
            Me.RaisePropertyChanged("SentenceLengthDescription")
        End Set
    End Property

    '''<remarks/>
    Public Property SentenceDate() As Date
        Get
            Return Me.sentenceDateField
        End Get
        Set(ByVal value As Date)
            Me.sentenceDateField = value
            Me.RaisePropertyChanged("SentenceDate")
        End Set
    End Property

    '''<remarks/>
    Public Property IncarcerationDate() As Date
        Get
            Return Me.incarcerationDateField
        End Get
        Set(ByVal value As Date)
            Me.incarcerationDateField = value
            Me.RaisePropertyChanged("IncarcerationDate")
        End Set
    End Property

    '''<remarks/>
    Public Property Appeal() As CrimReportAppeal
        Get
            Return Me.appealField
        End Get
        Set(ByVal value As CrimReportAppeal)
            ' Assigning Appeal replaces the whole object reference. Later edits made inside that
            ' appeal object raise no PropertyChanged on this offense.
            Me.appealField = value
            Me.RaisePropertyChanged("Appeal")
        End Set
    End Property

    '''<remarks/>
    Public Property Arrest() As CrimReportArrest
        Get
            Return Me.arrestField
        End Get
        Set(ByVal value As CrimReportArrest)
            Me.arrestField = value
            Me.RaisePropertyChanged("Arrest")
        End Set
    End Property

    '''<remarks/>
    Public Property Court() As CrimReportCourt
        Get
            Return Me.courtField
        End Get
        Set(ByVal value As CrimReportCourt)
            Me.courtField = value
            Me.RaisePropertyChanged("Court")
        End Set
    End Property

    '''<remarks/>
    Public Property CourtSentence() As CrimReportCourtSentence
        Get
            Return Me.courtSentenceField
        End Get
        Set(ByVal value As CrimReportCourtSentence)
            ' The same reference rule holds for CourtSentence, and for Arrest and Court above:
            ' only a new assignment notifies listeners on the offense.
            Me.courtSentenceField = value
            Me.RaisePropertyChanged("CourtSentence")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CrimReportRecord
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' One person's criminal-record entry. It holds identifying and physical-description text, a
    ''' structured name and address, a birth date, and five arrays for aliases, offenses, prison
    ''' terms, parole terms and activities.
    ''' </summary>
    Private offenderIdField As String

    Private caseNumberField As String

    Private countyOfOriginField As String

    Private dOCNumberField As String

    Private caseFilingDateField As Date

    Private eyesField As String

    Private hairField As String

    ''' <summary>
    ''' Height and Weight are plain strings with no unit or format enforced, so comparisons must
    ''' parse them first.
    ''' </summary>
    Private heightField As String

    Private weightField As String

    Private raceField As String

    Private sexField As String

    Private skinField As String

    Private dataSourceField As String

    ''' <summary>
    ''' SSN is held as whatever text the XML supplies. No masking or formatting happens in this
    ''' class.
    ''' </summary>
    Private sSNField As String

    Private uniqueIdField As String

    Private stateOfBirthField As String

    Private stateOfOriginField As String

    Private statusField As String

    Private addressField As AddressType

    Private nameField As Name

    ''' <summary>
    ''' DOB follows the default-date rule: a record without a birth date reports midnight, 1 January
    ''' of year 1.
    ''' </summary>
    Private dOBField As Date

    Private caseTypeDescriptionField As String

    ''' <summary>
    ''' Array fields stay Nothing when their wrapper element is absent, and become empty arrays when
    ''' the wrapper is present but has no children. Callers must check for both cases before
    ''' looping.
    ''' </summary>
    Private aKAsField() As Name

    Private offensesField() As CrimReportOffense

    Private prisonSentencesField() As CrimReportPrison

    Private paroleSentencesField() As CrimReportParoleEx

    Private activitiesField() As CrimReportEvent

    '''<remarks/>
    Public Property OffenderId() As String
        Get
            Return Me.offenderIdField
        End Get
        Set(ByVal value As String)
            Me.offenderIdField = value
            Me.RaisePropertyChanged("OffenderId")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseNumber() As String
        Get
            Return Me.caseNumberField
        End Get
        Set(ByVal value As String)
            Me.caseNumberField = value
            Me.RaisePropertyChanged("CaseNumber")
        End Set
    End Property

    '''<remarks/>
    Public Property CountyOfOrigin() As String
        Get
            Return Me.countyOfOriginField
        End Get
        Set(ByVal value As String)
            Me.countyOfOriginField = value
            Me.RaisePropertyChanged("CountyOfOrigin")
        End Set
    End Property

    '''<remarks/>
    Public Property DOCNumber() As String
        Get
            Return Me.dOCNumberField
        End Get
        Set(ByVal value As String)
            Me.dOCNumberField = value
            Me.RaisePropertyChanged("DOCNumber")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseFilingDate() As Date
        Get
            Return Me.caseFilingDateField
        End Get
        Set(ByVal value As Date)
            Me.caseFilingDateField = value
            Me.RaisePropertyChanged("CaseFilingDate")
        End Set
    End Property

    '''<remarks/>
    Public Property Eyes() As String
        Get
            Return Me.eyesField
        End Get
        Set(ByVal value As String)
            Me.eyesField = value
            Me.RaisePropertyChanged("Eyes")
        End Set
    End Property

    '''<remarks/>
    Public Property Hair() As String
        Get
            Return Me.hairField
        End Get
        Set(ByVal value As String)
            Me.hairField = value
            Me.RaisePropertyChanged("Hair")
        End Set
    End Property

    '''<remarks/>
    Public Property Height() As String
        Get
            Return Me.heightField
        End Get
        Set(ByVal value As String)
            Me.heightField = value
            Me.RaisePropertyChanged("Height")
        End Set
    End Property

    '''<remarks/>
    Public Property Weight() As String
        Get
            Return Me.weightField
        End Get
        Set(ByVal value As String)
            Me.weightField = value
            Me.RaisePropertyChanged("Weight")
        End Set
    End Property

    '''<remarks/>
    Public Property Race() As String
        Get
            Return Me.raceField
        End Get
        Set(ByVal value As String)
            Me.raceField = value
            Me.RaisePropertyChanged("Race")
        End Set
    End Property

    '''<remarks/>
    Public Property Sex() As String
        Get
            Return Me.sexField
        End Get
        Set(ByVal value As String)
            Me.sexField = value
            Me.RaisePropertyChanged("Sex")
        End Set
    End Property

    '''<remarks/>
    Public Property Skin() As String
        Get
            Return Me.skinField
        End Get
        Set(ByVal value As String)
            Me.skinField = value
            Me.RaisePropertyChanged("Skin")
        End Set
    End Property

    '''<remarks/>
    Public Property DataSource() As String
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As String)
            Me.dataSourceField = value
            Me.RaisePropertyChanged("DataSource")
        End Set
    End Property

    '''<remarks/>
    Public Property SSN() As String
        Get
            Return Me.sSNField
        End Get
        Set(ByVal value As String)
            Me.sSNField = value
            Me.RaisePropertyChanged("SSN")
        End Set
    End Property

    '''<remarks/>
    Public Property UniqueId() As String
        Get
            Return Me.uniqueIdField
        End Get
        Set(ByVal value As String)
            Me.uniqueIdField = value
            Me.RaisePropertyChanged("UniqueId")
        End Set
    End Property

    '''<remarks/>
    Public Property StateOfBirth() As String
        Get
            Return Me.stateOfBirthField
        End Get
        Set(ByVal value As String)
            Me.stateOfBirthField = value
            Me.RaisePropertyChanged("StateOfBirth")
        End Set
    End Property

    '''<remarks/>
    Public Property StateOfOrigin() As String
        Get
            Return Me.stateOfOriginField
        End Get
        Set(ByVal value As String)
            Me.stateOfOriginField = value
            Me.RaisePropertyChanged("StateOfOrigin")
        End Set
    End Property

    '''<remarks/>
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set(ByVal value As String)
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property

    '''<remarks/>
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set(ByVal value As AddressType)
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property

    '''<remarks/>
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As Name)
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    Public Property DOB() As Date
        Get
            Return Me.dOBField
        End Get
        Set(ByVal value As Date)
            Me.dOBField = value
            Me.RaisePropertyChanged("DOB")
        End Set
    End Property

    '''<remarks/>
    Public Property CaseTypeDescription() As String
        Get
            Return Me.caseTypeDescriptionField
        End Get
        Set(ByVal value As String)
            Me.caseTypeDescriptionField = value
            Me.RaisePropertyChanged("CaseTypeDescription")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
    Public Property AKAs() As Name()
        Get
            Return Me.aKAsField
        End Get
        Set(ByVal value() As Name)
            ' The attribute names no item element, so each alias child takes its element name from
            ' the Name type's own XML mapping. IsNullable False means Nothing entries are left out
            ' instead of being written as nil elements.
            Me.aKAsField = value
            Me.RaisePropertyChanged("AKAs")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Offense", IsNullable:=False)>
    Public Property Offenses() As CrimReportOffense()
        Get
            ' Serialized as an Offenses wrapper with one Offense child per array entry, following
            ' array order.
            Return Me.offensesField
        End Get
        Set(ByVal value() As CrimReportOffense)
            ' The array reference is stored as given. Replacing an entry or editing an offense in
            ' place raises nothing; only assigning a new array notifies listeners.
            Me.offensesField = value
            Me.RaisePropertyChanged("Offenses")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("PrisonSentence", IsNullable:=False)>
    Public Property PrisonSentences() As CrimReportPrison()
        Get
            Return Me.prisonSentencesField
        End Get
        Set(ByVal value() As CrimReportPrison)
            ' Each CrimReportPrison is written as a PrisonSentence child inside a PrisonSentences
            ' wrapper. Nothing links a prison entry to a particular offense by position.
            Me.prisonSentencesField = value
            Me.RaisePropertyChanged("PrisonSentences")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ParoleSentence", IsNullable:=False)>
    Public Property ParoleSentences() As CrimReportParoleEx()
        Get
            Return Me.paroleSentencesField
        End Get
        Set(ByVal value() As CrimReportParoleEx)
            ' Parole entries use the CrimReportParoleEx type, and each one is written as a
            ' ParoleSentence child.
            Me.paroleSentencesField = value
            Me.RaisePropertyChanged("ParoleSentences")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Activity", IsNullable:=False)>
    Public Property Activities() As CrimReportEvent()
        Get
            Return Me.activitiesField
        End Get
        Set(ByVal value() As CrimReportEvent)
            ' Each CrimReportEvent becomes an Activity child inside the Activities wrapper.
            Me.activitiesField = value
            Me.RaisePropertyChanged("Activities")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The record's own notifications report only whole-property assignments, never changes
        ' inside the nested arrays or objects.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class BankruptcyMeeting
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' A meeting's date is a Date but its time is free text, so the two are never combined here. A
    ''' consumer that needs one moment must parse Time and attach it to the date itself.
    ''' </summary>
    Private dateField As Date

    Private timeField As String

    Private addressField As AddressType

    '''<remarks/>
    Public Property [Date]() As Date
        Get
            ' Date is bracketed because it is a Visual Basic keyword. The element name and the
            ' change-notification name are still plain "Date".
            Return Me.dateField
        End Get
        Set(ByVal value As Date)
            Me.dateField = value
            Me.RaisePropertyChanged("Date")
        End Set
    End Property

    '''<remarks/>
    Public Property Time() As String
        Get
            Return Me.timeField
        End Get
        Set(ByVal value As String)
            ' Time accepts any text, including Nothing, and no format is checked.
            Me.timeField = value
            Me.RaisePropertyChanged("Time")
        End Set
    End Property

    '''<remarks/>
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set(ByVal value As AddressType)
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class BankruptcyPerson
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Unlike the debtor's structured names, this person's name is a single string and the address
    ''' is one object, not an array.
    ''' </summary>
    Private nameField As String

    Private addressField As AddressType

    ''' <summary>
    ''' Phone10 and Fax are unvalidated strings kept as received.
    ''' </summary>
    Private phone10Field As String

    Private faxField As String

    Private eMailField As String

    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set(ByVal value As AddressType)
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property

    '''<remarks/>
    Public Property Phone10() As String
        Get
            Return Me.phone10Field
        End Get
        Set(ByVal value As String)
            Me.phone10Field = value
            Me.RaisePropertyChanged("Phone10")
        End Set
    End Property

    '''<remarks/>
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set(ByVal value As String)
            Me.faxField = value
            Me.RaisePropertyChanged("Fax")
        End Set
    End Property

    '''<remarks/>
    Public Property EMail() As String
        Get
            Return Me.eMailField
        End Get
        Set(ByVal value As String)
            Me.eMailField = value
            ' EMail is stored without any format check, and assigning it raises PropertyChanged
            ' like every other setter.
            Me.RaisePropertyChanged("EMail")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
<DebuggerStepThrough()>
<DesignerCategory("code")>
<XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class BankruptcyDebtor
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Links one SSN to any number of names and addresses. The two arrays are independent, so this
    ''' code pairs nothing between Names(i) and Addresses(i).
    ''' </summary>
    Private sSNField As String

    Private namesField() As NameAndCompany

    Private addressesField() As AddressType

    '''<remarks/>
    Public Property SSN() As String
        Get
            Return Me.sSNField
        End Get
        Set(ByVal value As String)
            Me.sSNField = value
            Me.RaisePropertyChanged("SSN")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Name", IsNullable:=False)>
    Public Property Names() As NameAndCompany()
        Get
            Return Me.namesField
        End Get
        Set(ByVal value() As NameAndCompany)
            ' Written as a Names wrapper with Name children of type NameAndCompany. Nothing
            ' entries are skipped because IsNullable is False.
            Me.namesField = value
            Me.RaisePropertyChanged("Names")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=False)>
    Public Property Addresses() As AddressType()
        Get
            Return Me.addressesField
        End Get
        Set(ByVal value() As AddressType)
            ' Written as an Addresses wrapper with Address children. An empty wrapper deserializes
            ' to an empty array, and an absent one leaves Nothing.
            Me.addressesField = value
            Me.RaisePropertyChanged("Addresses")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same sender and argument handling as the other classes; each class declares its own copy
    ''' because the classes share no base type.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
