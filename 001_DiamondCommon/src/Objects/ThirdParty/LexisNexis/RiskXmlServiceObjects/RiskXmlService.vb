' Defines XML-serializable data objects for a risk-rules service message: a phone-finder result
' that gathers message groups, echoed input, phone and identity parameter lists, items,
' transaction details and a formatted report, plus passport, driver's-license status, precise
' date-time and reference shapes. Every class follows one pattern: a private backing field per
' value and a public property whose getter returns the field and whose setter stores the value and
' then raises PropertyChanged with the property's name. Value-type members that may be absent from
' the XML are paired with an XmlIgnore'd Specified flag, which XmlSerializer reads when writing
' and sets when reading. Nothing here validates or transforms values; the objects only carry what
' the serializer or calling code puts in them.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class DriversLicenseFieldStatusInd
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The three license fields hold whatever string the setter or the serializer assigns;
        ''' Nothing means the element was absent or never set, and no format, length or case checks
        ''' are applied.
        ''' </summary>
        Private driversLicenseClassField As String

        Private driversLicenseNumberField As String

        Private driversLicenseStateField As String

        '''<remarks/>
        Public Property DriversLicenseClass() As String
            Get
                Return Me.driversLicenseClassField
            End Get
            Set
                ' The value is stored before notifying, so a PropertyChanged handler that reads
                ' DriversLicenseClass sees the new value; the event fires on every assignment,
                ' even when the new string equals the old one.
                Me.driversLicenseClassField = value
                ' The literal must match the property name exactly, because listeners compare it
                ' to the member they track; renaming the property without updating this string
                ' leaves notifications under the old name.
                Me.RaisePropertyChanged("DriversLicenseClass")
            End Set
        End Property

        '''<remarks/>
        Public Property DriversLicenseNumber() As String
            Get
                Return Me.driversLicenseNumberField
            End Get
            Set
                Me.driversLicenseNumberField = value
                Me.RaisePropertyChanged("DriversLicenseNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property DriversLicenseState() As String
            Get
                Return Me.driversLicenseStateField
            End Get
            Set
                Me.driversLicenseStateField = value
                Me.RaisePropertyChanged("DriversLicenseState")
            End Set
        End Property

        ''' <summary>
        ''' VB exposes the delegate behind this event as PropertyChangedEvent, which
        ''' RaisePropertyChanged reads; every setter in this class reaches the handlers attached
        ''' here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected rather than Private, so derived classes can raise notifications through the
        ''' same path as the setters.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first so the null test and the call use the same
            ' reference; reading the event field twice could find it emptied in between if the
            ' last handler detached on another thread.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no handlers attached the delegate is Nothing and the notification is skipped,
            ' so assigning a property on an unobserved instance costs only the field store.
            If (Not (propertyChanged) Is Nothing) Then
                ' Sender is Me, so a handler shared by several objects can tell which instance
                ' changed; handlers run synchronously on the setter's thread, and an exception
                ' thrown by one propagates out of the property assignment.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#Region "Interface"

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class Passport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private numberField As String

        ''' <summary>
        ''' Date is a value type with no companion Specified flag, so XmlSerializer writes this
        ''' element on every serialization; an instance whose expiration was never set emits Date's
        ''' default value rather than leaving the element out.
        ''' </summary>
        Private expirationDateField As Date

        Private countryField As String

        ''' <summary>
        ''' The two machine-readable lines are kept as separate raw strings; nothing here joins or
        ''' parses them, or checks them against Number, Country or ExpirationDate.
        ''' </summary>
        Private machineReadableLine1Field As String

        Private machineReadableLine2Field As String

        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property

        '''<remarks/>
        Public Property ExpirationDate() As Date
            Get
                Return Me.expirationDateField
            End Get
            Set
                ' Notification follows even when the same date is assigned again, because no
                ' comparison with the current value is made first.
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property

        '''<remarks/>
        Public Property MachineReadableLine1() As String
            Get
                Return Me.machineReadableLine1Field
            End Get
            Set
                Me.machineReadableLine1Field = value
                Me.RaisePropertyChanged("MachineReadableLine1")
            End Set
        End Property

        '''<remarks/>
        Public Property MachineReadableLine2() As String
            Get
                Return Me.machineReadableLine2Field
            End Get
            Set
                Me.machineReadableLine2Field = value
                Me.RaisePropertyChanged("MachineReadableLine2")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Same snapshot-then-invoke pattern as the other classes: with no subscribers, setting
            ' any passport property raises nothing.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PrecisionDateTime
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each date-time part is a Short with its own Specified flag, so an instance can carry any
        ''' subset of parts, for example only Year and Month, with the rest left out of the XML.
        ''' </summary>
        Private yearField As Short

        ''' <summary>
        ''' XmlSerializer writes Year only when this flag is True and sets it to True when it reads
        ''' a Year element; the flag is needed because Year's default of 0 cannot by itself mean
        ''' absent.
        ''' </summary>
        Private yearFieldSpecified As Boolean

        Private monthField As Short

        Private monthFieldSpecified As Boolean

        Private dayField As Short

        Private dayFieldSpecified As Boolean

        Private hour24Field As Short

        Private hour24FieldSpecified As Boolean

        Private minuteField As Short

        Private minuteFieldSpecified As Boolean

        Private secondField As Short

        Private secondFieldSpecified As Boolean

        Private milliSecondsField As Short

        Private milliSecondsFieldSpecified As Boolean

        '''<remarks/>
        Public Property Year() As Short
            Get
                Return Me.yearField
            End Get
            Set
                ' Any Short is accepted with no range check, and YearSpecified is not touched
                ' here, so code that assigns Year must also set YearSpecified to True or the value
                ' is dropped on serialization.
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                ' Setting the flag to False keeps the stored Year but stops it being written;
                ' setting it back to True later re-emits whatever Year still holds.
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Month() As Short
            Get
                Return Me.monthField
            End Get
            Set
                ' Month is stored as given; the class neither checks it against a calendar range
                ' nor combines it with Day, so a Month of 2 with a Day of 30 is held exactly as
                ' set.
                Me.monthField = value
                Me.RaisePropertyChanged("Month")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MonthSpecified() As Boolean
            Get
                Return Me.monthFieldSpecified
            End Get
            Set
                Me.monthFieldSpecified = value
                Me.RaisePropertyChanged("MonthSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Day() As Short
            Get
                Return Me.dayField
            End Get
            Set
                Me.dayField = value
                Me.RaisePropertyChanged("Day")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DaySpecified() As Boolean
            Get
                Return Me.dayFieldSpecified
            End Get
            Set
                Me.dayFieldSpecified = value
                Me.RaisePropertyChanged("DaySpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Hour24() As Short
            Get
                Return Me.hour24Field
            End Get
            Set
                ' The setter stores any Short; building a DateTime from these parts, and rejecting
                ' impossible combinations, is left to callers.
                Me.hour24Field = value
                Me.RaisePropertyChanged("Hour24")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Hour24Specified() As Boolean
            Get
                Return Me.hour24FieldSpecified
            End Get
            Set
                Me.hour24FieldSpecified = value
                Me.RaisePropertyChanged("Hour24Specified")
            End Set
        End Property

        '''<remarks/>
        Public Property Minute() As Short
            Get
                Return Me.minuteField
            End Get
            Set
                ' Each part notifies separately, so setting a full time raises one event per
                ' assigned part plus one per Specified flag.
                Me.minuteField = value
                Me.RaisePropertyChanged("Minute")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MinuteSpecified() As Boolean
            Get
                Return Me.minuteFieldSpecified
            End Get
            Set
                Me.minuteFieldSpecified = value
                Me.RaisePropertyChanged("MinuteSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Second() As Short
            Get
                Return Me.secondField
            End Get
            Set
                Me.secondField = value
                Me.RaisePropertyChanged("Second")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SecondSpecified() As Boolean
            Get
                Return Me.secondFieldSpecified
            End Get
            Set
                Me.secondFieldSpecified = value
                Me.RaisePropertyChanged("SecondSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property MilliSeconds() As Short
            Get
                Return Me.milliSecondsField
            End Get
            Set
                ' MilliSeconds is a Short like the other parts, so values up to 32767 and negative
                ' numbers are held without complaint.
                Me.milliSecondsField = value
                Me.RaisePropertyChanged("MilliSeconds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MilliSecondsSpecified() As Boolean
            Get
                Return Me.milliSecondsFieldSpecified
            End Get
            Set
                ' The notification names the flag, not MilliSeconds, so a listener that tracks
                ' only the value does not hear when it is switched into or out of the XML.
                Me.milliSecondsFieldSpecified = value
                Me.RaisePropertyChanged("MilliSecondsSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class IAMPhoneFinderReportMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Five independent lists of the same InsuranceReportMessage type; which list an entry sits
        ''' in is the only thing distinguishing general, search, result, developed and supplementary
        ''' messages.
        ''' </summary>
        Private generalField() As InsuranceReportMessage

        Private searchField() As InsuranceReportMessage

        Private resultField() As InsuranceReportMessage

        Private developedField() As InsuranceReportMessage

        Private supplementaryField() As InsuranceReportMessage

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property General() As InsuranceReportMessage()
            Get
                ' XmlSerializer writes each list as a wrapper element named after its property,
                ' with one Message element per array entry, as set by the XmlArrayItem name on
                ' each property.
                Return Me.generalField
            End Get
            Set
                ' The array reference itself is stored, so later edits to elements of the caller's
                ' array change this object's content without raising PropertyChanged; only
                ' replacing the whole array notifies.
                Me.generalField = value
                Me.RaisePropertyChanged("General")
            End Set
        End Property

        '''<remarks/>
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

        '''<remarks/>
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

        '''<remarks/>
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

        '''<remarks/>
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsuranceReportMessage
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All descriptive parts, including Classification, Type, Code, FailureStatus and
        ''' ApplicationStatus, are free strings; no code list is enforced, so callers comparing them
        ''' must match the exact text received.
        ''' </summary>
        Private classificationField As String

        Private typeField As String

        Private codeField As String

        Private messageField As String

        Private failureStatusField As String

        Private applicationStatusField As String

        ''' <summary>
        ''' Reference is a nested object rather than a string; when it is Nothing the Reference
        ''' element is left out.
        ''' </summary>
        Private referenceField As ReferenceType

        ''' <summary>
        ''' UnitNumber, RecordNumber and SequenceNumber are held as strings although their XML type
        ''' is nonNegativeInteger, so arithmetic or numeric ordering needs an explicit parse;
        ''' compared as text, "10" sorts before "9".
        ''' </summary>
        Private unitNumberField As String

        ''' <summary>
        ''' Id is a plain string with no XML data type attached, unlike ReferenceType.Id, which is
        ''' declared as IDREF.
        ''' </summary>
        Private idField As String

        Private recordNumberField As String

        Private sequenceNumberField As String

        '''<remarks/>
        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        '''<remarks/>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        '''<remarks/>
        Public Property FailureStatus() As String
            Get
                Return Me.failureStatusField
            End Get
            Set
                Me.failureStatusField = value
                Me.RaisePropertyChanged("FailureStatus")
            End Set
        End Property

        '''<remarks/>
        Public Property ApplicationStatus() As String
            Get
                Return Me.applicationStatusField
            End Get
            Set
                Me.applicationStatusField = value
                Me.RaisePropertyChanged("ApplicationStatus")
            End Set
        End Property

        '''<remarks/>
        Public Property Reference() As ReferenceType
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
                Me.RaisePropertyChanged("Reference")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                ' No parse happens on assignment; the string is kept exactly as supplied,
                ' including leading zeros or spaces.
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property RecordNumber() As String
            Get
                Return Me.recordNumberField
            End Get
            Set
                Me.recordNumberField = value
                Me.RaisePropertyChanged("RecordNumber")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property SequenceNumber() As String
            Get
                Return Me.sequenceNumberField
            End Get
            Set
                Me.sequenceNumberField = value
                Me.RaisePropertyChanged("SequenceNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ReferenceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Declared with the XML Schema IDREF type, which names an ID-typed value declared
        ''' elsewhere in the same XML document; the property holds only the text of that name.
        ''' </summary>
        Private idField As String

        ''' <summary>
        ''' An enum is a value type, so TypeSpecified decides whether Type reaches the XML; a fresh
        ''' instance holds the enum's zero value with TypeSpecified False, so nothing is written.
        ''' </summary>
        Private typeField As ReferenceTypeEnum

        Private typeFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="IDREF")>  _
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        '''<remarks/>
        Public Property Type() As ReferenceTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
                ' Assigning Type does not set TypeSpecified, so callers must set both for the
                ' value to appear in serialized output.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                ' On deserialization XmlSerializer sets this to True when a Type element is
                ' present, which is how a reader tells an explicit zero-valued Type from an absent
                ' one.
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class IAMPhoneFinderResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Messages and InputEcho are nested objects and UniqueId is a string; after
        ''' deserialization any member whose element was absent is Nothing, so readers must check
        ''' each before use.
        ''' </summary>
        Private messagesField As IAMPhoneFinderReportMessages

        Private inputEchoField As IAMPhoneFinderInputEcho

        Private uniqueIdField As String

        ''' <summary>
        ''' PrimaryPhone's XmlArrayItem gives no name, so its items are written under the default
        ''' element name taken from the Parameter type.
        ''' </summary>
        Private primaryPhoneField() As Parameter

        ''' <summary>
        ''' OtherPhones and IdentityRecords are Parameter arrays like PrimaryPhone, but their
        ''' XmlArrayItem attributes rename each item to OtherPhone and IdentityRecord inside the
        ''' wrapper elements.
        ''' </summary>
        Private otherPhonesField() As Parameter

        Private identityRecordsField() As Parameter

        ''' <summary>
        ''' Items follows the same unnamed-item rule as PrimaryPhone, so each entry is written under
        ''' the Item type's default element name.
        ''' </summary>
        Private itemsField() As Item

        ''' <summary>
        ''' TransactionDetailsEx and FormattedReport are single nested objects rather than lists;
        ''' when one is Nothing its element is omitted.
        ''' </summary>
        Private transactionDetailsExField As TransactionDetailsEx

        Private formattedReportField As FormattedReportInfo

        '''<remarks/>
        Public Property Messages() As IAMPhoneFinderReportMessages
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        Public Property InputEcho() As IAMPhoneFinderInputEcho
            Get
                Return Me.inputEchoField
            End Get
            Set
                Me.inputEchoField = value
                Me.RaisePropertyChanged("InputEcho")
            End Set
        End Property

        '''<remarks/>
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property PrimaryPhone() As Parameter()
            Get
                Return Me.primaryPhoneField
            End Get
            Set
                ' The caller's array reference is stored as-is, so edits to its elements
                ' afterwards are visible here but raise no notification.
                Me.primaryPhoneField = value
                Me.RaisePropertyChanged("PrimaryPhone")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("OtherPhone", IsNullable:=false),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, NestingLevel:=1)>  _
        Public Property OtherPhones() As Parameter()
            Get
                Return Me.otherPhonesField
            End Get
            Set
                Me.otherPhonesField = value
                Me.RaisePropertyChanged("OtherPhones")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("IdentityRecord", IsNullable:=false),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, NestingLevel:=1)>  _
        Public Property IdentityRecords() As Parameter()
            Get
                Return Me.identityRecordsField
            End Get
            Set
                Me.identityRecordsField = value
                Me.RaisePropertyChanged("IdentityRecords")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Items() As Item()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property

        '''<remarks/>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        '''<remarks/>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in this class funnels through here with its own property name, and with no
        ''' subscriber nothing is raised.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


End Namespace
