' Defines XML-serializable data classes for a ruleplan schema namespace: a date-and-time stamp, a
' duration in years, months and days, and several criminal-report records for parole, prison,
' offense and appeal data. Every class works the same way. Each property wraps one private field,
' and each setter stores the value and then raises PropertyChanged with the property name, so
' bound views and listeners see every assignment. Value-type members that may be absent carry a
' paired XmlIgnore Boolean "Specified" flag, which XmlSerializer reads to decide whether to write
' the element and sets when it reads one. Callers must set both the value and its flag, in either
' order, before serializing.
Imports Diamond.Common.Objects.Logging
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.UserService

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

#Region "Enumurations"
    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TimeStamp
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stored as a Short with no range check, so the class accepts any value from -32768 to
        ''' 32767, including calendar-impossible ones such as a month of 13.
        ''' </summary>
        Private yearField As Short

        ''' <summary>
        ''' Defaults to False, so a freshly constructed TimeStamp serializes with no Year element
        ''' even after Year has been assigned, until this flag is set to True.
        ''' </summary>
        Private yearFieldSpecified As Boolean

        Private monthField As Short
        ''' <summary>
        ''' Works like the year flag: Month = 7 with MonthSpecified left False produces no Month
        ''' element, while MonthSpecified = True with Month never assigned writes 0.
        ''' </summary>
        Private monthFieldSpecified As Boolean

        Private dayField As Short
        Private dayFieldSpecified As Boolean

        ''' <summary>
        ''' Nothing in this class limits the value to 0 through 23, so 25 is stored and serialized
        ''' unchanged.
        ''' </summary>
        Private hour24Field As Short
        Private hour24FieldSpecified As Boolean

        Private minuteField As Short
        Private minuteFieldSpecified As Boolean

        Private secondField As Short
        Private secondFieldSpecified As Boolean

        '''<remarks/>
        Public Property Year() As Short
            Get
                ' Returns the raw field; a year that was never assigned reads as 0, which cannot
                ' be told apart from an explicit 0 without checking YearSpecified.
                Return Me.yearField
            End Get
            Set
                ' The setter leaves YearSpecified untouched. Assigning a year alone therefore does
                ' not make it appear in the serialized XML.
                Me.yearField = Value
                ' Raised on every assignment with no equality check, so writing the same year
                ' twice still notifies listeners twice.
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. XmlSerializer only consults it,
                ' by the Year plus Specified naming pattern, to decide whether the Year element is
                ' emitted.
                Return Me.yearFieldSpecified
            End Get
            Set
                ' During deserialization XmlSerializer sets this to True when a Year element is
                ' present, so after reading it tells an absent year apart from a real 0.
                Me.yearFieldSpecified = Value
                ' Setting the flag raises its own change notification, separate from the one for
                ' Year, so listeners see two events when both are assigned.
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Month() As Short
            Get
                Return Me.monthField
            End Get
            Set
                Me.monthField = Value
                ' The string must stay identical to the property name. Binding matches on it, and
                ' renaming Month without updating the literal would silently stop updates.
                Me.RaisePropertyChanged("Month")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MonthSpecified() As Boolean
            Get
                Return Me.monthFieldSpecified
            End Get
            Set
                ' Toggling this to False after a value was set keeps the stored month but drops it
                ' from the next serialization.
                Me.monthFieldSpecified = Value
                Me.RaisePropertyChanged("MonthSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Day() As Short
            Get
                Return Me.dayField
            End Get
            Set
                ' No check against Month or Year, so a day of 31 is stored even for a 30-day
                ' month.
                Me.dayField = Value
                Me.RaisePropertyChanged("Day")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DaySpecified() As Boolean
            Get
                Return Me.dayFieldSpecified
            End Get
            Set
                Me.dayFieldSpecified = Value
                Me.RaisePropertyChanged("DaySpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Hour24() As Short
            Get
                Return Me.hour24Field
            End Get
            Set
                ' Stored exactly as given; any conversion to or from a 12-hour clock happens
                ' outside this class.
                Me.hour24Field = Value
                Me.RaisePropertyChanged("Hour24")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property Hour24Specified() As Boolean
            Get
                Return Me.hour24FieldSpecified
            End Get
            Set
                ' The time parts carry independent flags, so a stamp can be written with an hour
                ' but no minute or second.
                Me.hour24FieldSpecified = Value
                Me.RaisePropertyChanged("Hour24Specified")
            End Set
        End Property

        '''<remarks/>
        Public Property Minute() As Short
            Get
                Return Me.minuteField
            End Get
            Set
                ' Same pattern as the other parts: the value is stored, the event is raised, and
                ' MinuteSpecified is left as it was.
                Me.minuteField = Value
                Me.RaisePropertyChanged("Minute")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MinuteSpecified() As Boolean
            Get
                Return Me.minuteFieldSpecified
            End Get
            Set
                Me.minuteFieldSpecified = Value
                Me.RaisePropertyChanged("MinuteSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Second() As Short
            Get
                Return Me.secondField
            End Get
            Set
                Me.secondField = Value
                ' Fractions of a second have no field, so precision stops at whole seconds.
                Me.RaisePropertyChanged("Second")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property SecondSpecified() As Boolean
            Get
                Return Me.secondFieldSpecified
            End Get
            Set
                ' With all six flags False the TimeStamp element is written with no child
                ' elements.
                Me.secondFieldSpecified = Value
                Me.RaisePropertyChanged("SecondSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive this instance as the sender and the property name in the event args. No
        ''' handlers are attached here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can raise notifications for members it adds, using the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, which is why
            ' there is no null check before it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Duration
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The three counts are kept separately and never normalized. Months = 14 stays 14 rather
        ''' than becoming 1 year and 2 months.
        ''' </summary>
        Private yearsField As Short

        ''' <summary>
        ''' Each count has its own flag, so a duration of only 3 months is sent as Months = 3 with
        ''' MonthsSpecified = True and the other two flags False.
        ''' </summary>
        Private yearsFieldSpecified As Boolean

        Private monthsField As Short

        Private monthsFieldSpecified As Boolean

        ''' <summary>
        ''' Negative values are not rejected, so a negative duration can be stored and serialized.
        ''' </summary>
        Private daysField As Short

        Private daysFieldSpecified As Boolean

        '''<remarks/>
        Public Property Years() As Short
            Get
                Return Me.yearsField
            End Get
            Set
                ' Assigning Years leaves YearsSpecified alone; set both before serializing or the
                ' years are omitted.
                Me.yearsField = Value
                Me.RaisePropertyChanged("Years")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearsSpecified() As Boolean
            Get
                Return Me.yearsFieldSpecified
            End Get
            Set
                ' XmlSerializer uses this flag for output and sets it on input, through the same
                ' naming pattern as in TimeStamp.
                Me.yearsFieldSpecified = Value
                Me.RaisePropertyChanged("YearsSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Months() As Short
            Get
                Return Me.monthsField
            End Get
            Set
                Me.monthsField = Value
                ' The literal must match the property name for bound listeners to react.
                Me.RaisePropertyChanged("Months")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MonthsSpecified() As Boolean
            Get
                Return Me.monthsFieldSpecified
            End Get
            Set
                Me.monthsFieldSpecified = Value
                Me.RaisePropertyChanged("MonthsSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Days() As Short
            Get
                Return Me.daysField
            End Get
            Set
                ' Stored as given. Days are not converted into months, even past 31.
                Me.daysField = Value
                Me.RaisePropertyChanged("Days")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DaysSpecified() As Boolean
            Get
                Return Me.daysFieldSpecified
            End Get
            Set
                Me.daysFieldSpecified = Value
                ' The flag change raises its own event, separate from the one raised by Days.
                Me.RaisePropertyChanged("DaysSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same notification helper as in TimeStamp; with no subscribers the RaiseEvent call is
            ' a no-op.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CrimReportParoleOffense
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Date fields have no Specified flag, so they are always written. A sentence date that was
        ''' never set serializes as Date.MinValue rather than being left out.
        ''' </summary>
        Private sentenceDateField As Date
        ''' <summary>
        ''' Integer length with a presence flag. A length of 0 is written only when LengthSpecified
        ''' is True.
        ''' </summary>
        Private lengthField As Integer

        Private lengthFieldSpecified As Boolean

        ''' <summary>
        ''' String fields need no Specified flag: XmlSerializer leaves out an element whose string
        ''' is Nothing, while an empty string still writes an empty element.
        ''' </summary>
        Private offenseCountyField As String
        Private causeNoField As String
        Private nCICCodeField As String
        ''' <summary>
        ''' Kept as an Integer, unlike the string Count and NumberCounts on
        ''' FcraInsCrimReportOffense, so it must hold a whole number.
        ''' </summary>
        Private offenseCountField As Integer

        Private offenseCountFieldSpecified As Boolean

        ''' <summary>
        ''' Like the sentence date, this is always serialized, and an unset value goes out as
        ''' Date.MinValue.
        ''' </summary>
        Private offenseDateField As Date

        '''<remarks/>
        Public Property SentenceDate() As Date
            Get
                ' Returns Date.MinValue until assigned; callers reading a deserialized record
                ' cannot tell "absent" from that value.
                Return Me.sentenceDateField
            End Get
            Set
                Me.sentenceDateField = Value
                Me.RaisePropertyChanged("SentenceDate")
            End Set
        End Property

        '''<remarks/>
        Public Property Length() As Integer
            Get
                ' Returns 0 when never assigned. Check LengthSpecified to know whether a length
                ' was actually received.
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = Value
                Me.RaisePropertyChanged("Length")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property LengthSpecified() As Boolean
            Get
                Return Me.lengthFieldSpecified
            End Get
            Set
                ' Must be True for Length to appear in the output; deserialization sets it when
                ' the element is read.
                Me.lengthFieldSpecified = Value
                Me.RaisePropertyChanged("LengthSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property OffenseCounty() As String
            Get
                Return Me.offenseCountyField
            End Get
            Set
                ' Stored as free text with no normalization of case or spacing.
                Me.offenseCountyField = Value
                Me.RaisePropertyChanged("OffenseCounty")
            End Set
        End Property

        '''<remarks/>
        Public Property CauseNo() As String
            Get
                Return Me.causeNoField
            End Get
            Set
                Me.causeNoField = Value
                Me.RaisePropertyChanged("CauseNo")
            End Set
        End Property

        '''<remarks/>
        Public Property NCICCode() As String
            Get
                Return Me.nCICCodeField
            End Get
            Set
                ' Stored as received with no format check; the setter only assigns and notifies.
                Me.nCICCodeField = Value
                Me.RaisePropertyChanged("NCICCode")
            End Set
        End Property

        '''<remarks/>
        Public Property OffenseCount() As Integer
            Get
                Return Me.offenseCountField
            End Get
            Set
                ' Assigning a count does not set OffenseCountSpecified, so the count stays out of
                ' the XML until the flag is raised.
                Me.offenseCountField = Value
                Me.RaisePropertyChanged("OffenseCount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OffenseCountSpecified() As Boolean
            Get
                Return Me.offenseCountFieldSpecified
            End Get
            Set
                ' When False, OffenseCount is skipped on output even if it holds a nonzero value.
                Me.offenseCountFieldSpecified = Value
                Me.RaisePropertyChanged("OffenseCountSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property OffenseDate() As Date
            Get
                Return Me.offenseDateField
            End Get
            Set
                ' The setter accepts any Date, including one after SentenceDate; no ordering
                ' between the two is enforced.
                Me.offenseDateField = Value
                Me.RaisePropertyChanged("OffenseDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised after the field is updated, so a handler reading the property sees the new
            ' value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class FcraInsCrimReportPrison
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All four date fields in this class are plain Dates without flags, so each is always
        ''' serialized, as Date.MinValue when unset.
        ''' </summary>
        Private admittedDateField As Date

        ''' <summary>
        ''' Status, custody type, gain time and sentence are kept as text; reference-type fields are
        ''' omitted from XML when Nothing.
        ''' </summary>
        Private currentStatusField As String

        Private custodyTypeField As String

        Private custodyTypeChangeDateField As Date

        ''' <summary>
        ''' Held as a string rather than a number or Boolean, so it is passed through exactly as the
        ''' source text.
        ''' </summary>
        Private gainTimeGrantedField As String

        Private lastGainTimeField As Date

        Private locationField As String

        ''' <summary>
        ''' Not checked against AdmittedDate; a release date earlier than admission is stored as
        ''' given.
        ''' </summary>
        Private scheduledReleaseDateField As Date

        Private sentenceField As String

        ''' <summary>
        ''' Array of consumer statements attached to this prison record; Nothing until assigned.
        ''' </summary>
        Private consumerStatementsField() As InsConsumerStatement

        '''<remarks/>
        Public Property AdmittedDate() As Date
            Get
                Return Me.admittedDateField
            End Get
            Set
                ' Any Date is accepted, and listeners are notified even when the same date is
                ' assigned again.
                Me.admittedDateField = Value
                Me.RaisePropertyChanged("AdmittedDate")
            End Set
        End Property

        '''<remarks/>
        Public Property CurrentStatus() As String
            Get
                Return Me.currentStatusField
            End Get
            Set
                Me.currentStatusField = Value
                Me.RaisePropertyChanged("CurrentStatus")
            End Set
        End Property

        '''<remarks/>
        Public Property CustodyType() As String
            Get
                Return Me.custodyTypeField
            End Get
            Set
                Me.custodyTypeField = Value
                ' Changing the custody type does not update CustodyTypeChangeDate; callers set
                ' that separately.
                Me.RaisePropertyChanged("CustodyType")
            End Set
        End Property

        '''<remarks/>
        Public Property CustodyTypeChangeDate() As Date
            Get
                Return Me.custodyTypeChangeDateField
            End Get
            Set
                Me.custodyTypeChangeDateField = Value
                Me.RaisePropertyChanged("CustodyTypeChangeDate")
            End Set
        End Property

        '''<remarks/>
        Public Property GainTimeGranted() As String
            Get
                Return Me.gainTimeGrantedField
            End Get
            Set
                Me.gainTimeGrantedField = Value
                Me.RaisePropertyChanged("GainTimeGranted")
            End Set
        End Property

        '''<remarks/>
        Public Property LastGainTime() As Date
            Get
                Return Me.lastGainTimeField
            End Get
            Set
                Me.lastGainTimeField = Value
                Me.RaisePropertyChanged("LastGainTime")
            End Set
        End Property

        '''<remarks/>
        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = Value
                ' Free-text location, stored without trimming or validation.
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        '''<remarks/>
        Public Property ScheduledReleaseDate() As Date
            Get
                Return Me.scheduledReleaseDateField
            End Get
            Set
                Me.scheduledReleaseDateField = Value
                ' Read back as Date.MinValue when the source omitted it, because there is no
                ' presence flag.
                Me.RaisePropertyChanged("ScheduledReleaseDate")
            End Set
        End Property

        '''<remarks/>
        Public Property Sentence() As String
            Get
                Return Me.sentenceField
            End Get
            Set
                Me.sentenceField = Value
                Me.RaisePropertyChanged("Sentence")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=False)>
        Public Property ConsumerStatements() As InsConsumerStatement()
            Get
                ' Returns the same array instance that was assigned, so changing its elements in
                ' place alters this record without raising PropertyChanged.
                Return Me.consumerStatementsField
            End Get
            Set
                ' Only replacing the whole array raises the event; edits to elements inside it do
                ' not.
                Me.consumerStatementsField = Value
                ' Serialized as a ConsumerStatements wrapper holding one ConsumerStatement element
                ' per entry; with IsNullable False, null entries get no nil element.
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class FcraInsCrimReportOffense
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every scalar here is a string except the three dates, so numeric-looking values such as
        ''' Count and NumberCounts keep their source text, for example a value like "2 of 3", and
        ''' are never parsed.
        ''' </summary>
        Private adjudicationWithheldField As String
        Private caseNumberField As String
        Private caseTypeField As String
        Private caseTypeDescriptionField As String
        Private countField As String
        Private countyField As String
        Private descriptionField As String
        Private maximumTermField As String
        Private minimumTermField As String
        Private numberCountsField As String
        ''' <summary>
        ''' This and the other two dates in the class have no Specified flag and are always written,
        ''' as Date.MinValue when unset.
        ''' </summary>
        Private offenseDateField As Date
        Private offenseTypeField As String
        Private sentenceField As String

        ''' <summary>
        ''' Text form of the sentence length, kept apart from Sentence and from the structured
        ''' CourtSentence child.
        ''' </summary>
        Private sentenceLengthDescriptionField As String

        Private sentenceDateField As Date

        Private incarcerationDateField As Date

        ''' <summary>
        ''' The four nested objects become child elements; one left as Nothing is omitted from the
        ''' output.
        ''' </summary>
        Private appealField As CrimReportAppeal
        Private arrestField As CrimReportArrest
        Private courtField As CrimReportCourt
        Private courtSentenceField As CrimReportCourtSentence

        ''' <summary>
        ''' Statement array in the same wrapper form used on the prison record.
        ''' </summary>
        Private consumerStatementsField() As InsConsumerStatement

        '''<remarks/>
        Public Property AdjudicationWithheld() As String
            Get
                Return Me.adjudicationWithheldField
            End Get
            Set
                Me.adjudicationWithheldField = Value
                Me.RaisePropertyChanged("AdjudicationWithheld")
            End Set
        End Property

        '''<remarks/>
        Public Property CaseNumber() As String
            Get
                Return Me.caseNumberField
            End Get
            Set
                Me.caseNumberField = Value
                Me.RaisePropertyChanged("CaseNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property CaseType() As String
            Get
                Return Me.caseTypeField
            End Get
            Set
                Me.caseTypeField = Value
                Me.RaisePropertyChanged("CaseType")
            End Set
        End Property

        '''<remarks/>
        Public Property CaseTypeDescription() As String
            Get
                Return Me.caseTypeDescriptionField
            End Get
            Set
                Me.caseTypeDescriptionField = Value
                Me.RaisePropertyChanged("CaseTypeDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property Count() As String
            Get
                ' Returns text, not a number. Callers that need arithmetic must parse it
                ' themselves and handle values that are not numeric.
                Return Me.countField
            End Get
            Set
                Me.countField = Value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property

        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = Value
                Me.RaisePropertyChanged("County")
            End Set
        End Property

        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = Value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        '''<remarks/>
        Public Property MaximumTerm() As String
            Get
                Return Me.maximumTermField
            End Get
            Set
                ' Kept as text, so terms are not compared with MinimumTerm or checked for order.
                Me.maximumTermField = Value
                Me.RaisePropertyChanged("MaximumTerm")
            End Set
        End Property

        '''<remarks/>
        Public Property MinimumTerm() As String
            Get
                Return Me.minimumTermField
            End Get
            Set
                Me.minimumTermField = Value
                Me.RaisePropertyChanged("MinimumTerm")
            End Set
        End Property

        '''<remarks/>
        Public Property NumberCounts() As String
            Get
                Return Me.numberCountsField
            End Get
            Set
                ' Text like Count; no consistency with Count is enforced.
                Me.numberCountsField = Value
                Me.RaisePropertyChanged("NumberCounts")
            End Set
        End Property

        '''<remarks/>
        Public Property OffenseDate() As Date
            Get
                Return Me.offenseDateField
            End Get
            Set
                Me.offenseDateField = Value
                Me.RaisePropertyChanged("OffenseDate")
            End Set
        End Property

        '''<remarks/>
        Public Property OffenseType() As String
            Get
                Return Me.offenseTypeField
            End Get
            Set
                Me.offenseTypeField = Value
                Me.RaisePropertyChanged("OffenseType")
            End Set
        End Property

        '''<remarks/>
        Public Property Sentence() As String
            Get
                Return Me.sentenceField
            End Get
            Set
                Me.sentenceField = Value
                Me.RaisePropertyChanged("Sentence")
            End Set
        End Property

        '''<remarks/>
        Public Property SentenceLengthDescription() As String
            Get
                Return Me.sentenceLengthDescriptionField
            End Get
            Set
                Me.sentenceLengthDescriptionField = Value
                Me.RaisePropertyChanged("SentenceLengthDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property SentenceDate() As Date
            Get
                Return Me.sentenceDateField
            End Get
            Set
                Me.sentenceDateField = Value
                Me.RaisePropertyChanged("SentenceDate")
            End Set
        End Property

        '''<remarks/>
        Public Property IncarcerationDate() As Date
            Get
                Return Me.incarcerationDateField
            End Get
            Set
                ' Not checked against SentenceDate or OffenseDate.
                Me.incarcerationDateField = Value
                Me.RaisePropertyChanged("IncarcerationDate")
            End Set
        End Property

        '''<remarks/>
        Public Property Appeal() As CrimReportAppeal
            Get
                Return Me.appealField
            End Get
            Set
                ' Stores the reference given; later edits to the appeal object's own properties
                ' raise its own PropertyChanged, not this record's.
                Me.appealField = Value
                Me.RaisePropertyChanged("Appeal")
            End Set
        End Property

        '''<remarks/>
        Public Property Arrest() As CrimReportArrest
            Get
                Return Me.arrestField
            End Get
            Set
                ' Replacing the arrest object raises Arrest here; Nothing clears it and drops the
                ' Arrest element from the XML.
                Me.arrestField = Value
                Me.RaisePropertyChanged("Arrest")
            End Set
        End Property

        '''<remarks/>
        Public Property Court() As CrimReportCourt
            Get
                Return Me.courtField
            End Get
            Set
                Me.courtField = Value
                Me.RaisePropertyChanged("Court")
            End Set
        End Property

        '''<remarks/>
        Public Property CourtSentence() As CrimReportCourtSentence
            Get
                Return Me.courtSentenceField
            End Get
            Set
                Me.courtSentenceField = Value
                Me.RaisePropertyChanged("CourtSentence")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=False)>
        Public Property ConsumerStatements() As InsConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                ' The assigned array is held by reference, as on the prison record, so in-place
                ' element changes raise no event.
                Me.consumerStatementsField = Value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Shared notification pattern; each class declares its own event and helper rather
            ' than inheriting them.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CrimReportAppeal
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The property over this field is written [Date] because Date is a Visual Basic keyword;
        ''' the element and property name are still plain Date.
        ''' </summary>
        Private dateField As Date
        Private dispositionField As String
        Private finalDispositionField As String

        '''<remarks/>
        Public Property [Date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = Value
                ' The notification uses "Date" without brackets, because that is the name
                ' reflection and binding see.
                Me.RaisePropertyChanged("Date")
            End Set
        End Property

        '''<remarks/>
        Public Property Disposition() As String
            Get
                Return Me.dispositionField
            End Get
            Set
                Me.dispositionField = Value
                ' Disposition and FinalDisposition are independent strings; setting one leaves the
                ' other untouched.
                Me.RaisePropertyChanged("Disposition")
            End Set
        End Property

        '''<remarks/>
        Public Property FinalDisposition() As String
            Get
                Return Me.finalDispositionField
            End Get
            Set
                Me.finalDispositionField = Value
                ' Stored as given; nothing requires FinalDisposition to be set only after
                ' Disposition.
                Me.RaisePropertyChanged("FinalDisposition")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' As in the other classes, the event fires after the field changes and is a no-op when
            ' nothing is subscribed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

End Namespace
