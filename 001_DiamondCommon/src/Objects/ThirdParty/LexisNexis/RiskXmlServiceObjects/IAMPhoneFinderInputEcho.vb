' Holds the XML-serializable shapes for an input-echo record: a top-level object with nested name,
' address and driver's license objects that XmlSerializer reads and writes in the XML namespace
' given by each XmlType attribute. Every class keeps one private backing field per property, and
' every setter raises PropertyChanged, so a listener sees each assignment, including those
' XmlSerializer makes while it fills an object during deserialization. Optional value-typed
' members come in pairs, X and XSpecified: XmlSerializer writes X only when XSpecified is True and
' sets XSpecified to True when it reads X. The Specified flags carry XmlIgnore, so they never
' appear in the XML themselves. No setter validates, trims or compares its value, so the objects
' hold whatever the caller or the incoming XML supplies.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class IAMPhoneFinderInputEcho
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested name object; when it is Nothing, XmlSerializer leaves the Name element out
        ''' entirely. Replacing it raises "Name" on this object, but edits made inside the nested
        ''' Name raise only that object's own PropertyChanged, so listeners here do not hear about
        ''' them.
        ''' </summary>
        Private nameField As Name
        
        ''' <summary>
        ''' Nested address object, treated the same way as the name: omitted from the XML when
        ''' Nothing, and changes inside it are not relayed to this object's listeners.
        ''' </summary>
        Private addressField As AddressType
        
        ''' <summary>
        ''' Date has no Specified companion, so XmlSerializer always writes it; if it was never
        ''' assigned, the element carries Date's default value (the first day of year 1) rather than
        ''' being left out.
        ''' </summary>
        Private dOBField As Date
        
        ''' <summary>
        ''' Age is a value type that defaults to 0, so on its own the field cannot tell "not sent"
        ''' from "sent as zero"; AgeSpecified makes that distinction.
        ''' </summary>
        Private ageField As Integer
        
        ''' <summary>
        ''' Serialization gate for Age: with Age = 35 and this flag False, no Age element is written
        ''' at all. Setting Age in code does not set this flag, so callers must set both.
        ''' </summary>
        Private ageFieldSpecified As Boolean
        
        ''' <summary>
        ''' The full number and the last-four value are stored independently; nothing here derives
        ''' one from the other or checks that they agree.
        ''' </summary>
        Private sSNField As String
        
        Private sSNLast4Field As String
        
        Private lexIdField As String
        
        ''' <summary>
        ''' Nested license object, written only when not Nothing; the nested class has its own
        ''' Specified pairs for its optional value-typed members.
        ''' </summary>
        Private driversLicenseField As DriversLicense
        
        ''' <summary>
        ''' Kept as a plain string; nothing parses it or checks that it is a valid IP address.
        ''' </summary>
        Private iPAddressField As String
        
        ''' <summary>
        ''' Phone numbers are free-form strings with no normalization, so punctuation and spacing
        ''' pass through to the XML exactly as assigned.
        ''' </summary>
        Private homePhoneField As String
        
        Private workPhoneField As String
        
        ''' <summary>
        ''' Boolean default is False, so a False value here is indistinguishable from "not sent"
        ''' unless UseDOBFilterSpecified is consulted.
        ''' </summary>
        Private useDOBFilterField As Boolean
        
        ''' <summary>
        ''' Only when this is True does XmlSerializer emit UseDOBFilter, which is the only way to
        ''' send an explicit False.
        ''' </summary>
        Private useDOBFilterFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer with no range check; negative or very large values are stored and serialized as
        ''' given, provided DOBRadiusSpecified is True.
        ''' </summary>
        Private dOBRadiusField As Integer
        
        ''' <summary>
        ''' Gate for DOBRadius: with DOBRadius = 2 and this flag False, the element is omitted and a
        ''' reader sees no radius at all.
        ''' </summary>
        Private dOBRadiusFieldSpecified As Boolean
        
        Private passportField As Passport
        
        ''' <summary>
        ''' Like the other string members, this is written as element text when set and omitted when
        ''' Nothing; an empty string still produces an empty element, which a reader can tell apart
        ''' from a missing one.
        ''' </summary>
        Private genderField As String
        
        Private emailField As String
        
        Private channelField As String
        
        ''' <summary>
        ''' Income is a string, not a number, so its format is whatever the caller supplies; nothing
        ''' converts or range-checks it.
        ''' </summary>
        Private incomeField As String
        
        Private ownOrRentField As String
        
        Private locationIdentifierField As String
        
        ''' <summary>
        ''' The three "other" identifiers are separate, unrelated slots; filling one does not shift
        ''' or affect the others.
        ''' </summary>
        Private otherApplicationIdentifier1Field As String
        
        Private otherApplicationIdentifier2Field As String
        
        Private otherApplicationIdentifier3Field As String
        
        Private applicationDateTimeField As PrecisionDateTime
        
        '''<remarks/>
        Public Property Name() As Name
            Get
                ' Returns the stored reference itself, so a caller that mutates the returned Name
                ' changes this object's name in place without any "Name" notification here.
                Return Me.nameField
            End Get
            Set
                ' The value is stored before the event fires, so handlers that read Name back
                ' inside PropertyChanged see the new value; reversing these two lines would hand
                ' them the old one.
                Me.nameField = value
                ' The event fires on every assignment, even when the same value is assigned again,
                ' because there is no equality check.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Age() As Integer
            Get
                ' Returned regardless of AgeSpecified; code that reads Age must check that flag
                ' itself to know whether the value was actually present in the XML.
                Return Me.ageField
            End Get
            Set
                ' No range check: negative ages are stored as given and will be serialized if
                ' AgeSpecified is True.
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AgeSpecified() As Boolean
            Get
                ' XmlSerializer sets this to True when it reads an Age element, so after
                ' deserialization it reports whether Age came from the XML or is only the default
                ' 0.
                Return Me.ageFieldSpecified
            End Get
            Set
                ' Flipping this to False does not clear Age; the value stays in the field and only
                ' stops being written.
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                ' The literal passed here must match the property name exactly; renaming the
                ' property without updating the string leaves listeners waiting for a name that is
                ' never raised.
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SSNLast4() As String
            Get
                Return Me.sSNLast4Field
            End Get
            Set
                Me.sSNLast4Field = value
                Me.RaisePropertyChanged("SSNLast4")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LexId() As String
            Get
                Return Me.lexIdField
            End Get
            Set
                Me.lexIdField = value
                Me.RaisePropertyChanged("LexId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DriversLicense() As DriversLicense
            Get
                Return Me.driversLicenseField
            End Get
            Set
                Me.driversLicenseField = value
                Me.RaisePropertyChanged("DriversLicense")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPAddress() As String
            Get
                ' Returned exactly as stored; no formatting or validation happens on read.
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
                Me.RaisePropertyChanged("IPAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HomePhone() As String
            Get
                Return Me.homePhoneField
            End Get
            Set
                Me.homePhoneField = value
                Me.RaisePropertyChanged("HomePhone")
            End Set
        End Property
        
        '''<remarks/>
        Public Property WorkPhone() As String
            Get
                Return Me.workPhoneField
            End Get
            Set
                Me.workPhoneField = value
                Me.RaisePropertyChanged("WorkPhone")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDOBFilter() As Boolean
            Get
                Return Me.useDOBFilterField
            End Get
            Set
                ' Any Boolean is accepted, but it reaches the XML only when UseDOBFilterSpecified
                ' is also True.
                Me.useDOBFilterField = value
                Me.RaisePropertyChanged("UseDOBFilter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UseDOBFilterSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; it only steers whether UseDOBFilter is
                ' written or records that it was read.
                Return Me.useDOBFilterFieldSpecified
            End Get
            Set
                Me.useDOBFilterFieldSpecified = value
                Me.RaisePropertyChanged("UseDOBFilterSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DOBRadius() As Integer
            Get
                Return Me.dOBRadiusField
            End Get
            Set
                ' Stored without bounds checks, so values such as 0 or -1 are accepted and
                ' serialized as given.
                Me.dOBRadiusField = value
                Me.RaisePropertyChanged("DOBRadius")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBRadiusSpecified() As Boolean
            Get
                Return Me.dOBRadiusFieldSpecified
            End Get
            Set
                ' Raising a separate notification for the flag lets a bound view react to a value
                ' becoming present or absent independently of the value itself.
                Me.dOBRadiusFieldSpecified = value
                Me.RaisePropertyChanged("DOBRadiusSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Passport() As Passport
            Get
                Return Me.passportField
            End Get
            Set
                Me.passportField = value
                Me.RaisePropertyChanged("Passport")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Channel() As String
            Get
                Return Me.channelField
            End Get
            Set
                Me.channelField = value
                Me.RaisePropertyChanged("Channel")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Income() As String
            Get
                Return Me.incomeField
            End Get
            Set
                Me.incomeField = value
                Me.RaisePropertyChanged("Income")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnOrRent() As String
            Get
                Return Me.ownOrRentField
            End Get
            Set
                Me.ownOrRentField = value
                Me.RaisePropertyChanged("OwnOrRent")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationIdentifier() As String
            Get
                Return Me.locationIdentifierField
            End Get
            Set
                Me.locationIdentifierField = value
                Me.RaisePropertyChanged("LocationIdentifier")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OtherApplicationIdentifier1() As String
            Get
                Return Me.otherApplicationIdentifier1Field
            End Get
            Set
                Me.otherApplicationIdentifier1Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OtherApplicationIdentifier2() As String
            Get
                Return Me.otherApplicationIdentifier2Field
            End Get
            Set
                Me.otherApplicationIdentifier2Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OtherApplicationIdentifier3() As String
            Get
                Return Me.otherApplicationIdentifier3Field
            End Get
            Set
                Me.otherApplicationIdentifier3Field = value
                Me.RaisePropertyChanged("OtherApplicationIdentifier3")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ApplicationDateTime() As PrecisionDateTime
            Get
                Return Me.applicationDateTimeField
            End Get
            Set
                Me.applicationDateTimeField = value
                Me.RaisePropertyChanged("ApplicationDateTime")
            End Set
        End Property
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when there are no subscribers, so the setters
        ''' need no null check before raising.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties; the name
        ''' is passed through unchecked, so a typo produces an event for a property that does not
        ''' exist.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new event-args object is created on each call, and the sender is always this
            ' instance, so a handler shared by several objects can tell which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class Name
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The full-name string and the separate parts are kept independently; nothing builds Full
        ''' from First, Middle and Last, or splits Full into them.
        ''' </summary>
        Private fullField As String
        
        Private firstField As String
        
        Private middleField As String
        
        Private lastField As String
        
        Private suffixField As String
        
        Private prefixField As String
        
        ''' <summary>
        ''' Enum-typed, so its default is the enum's zero-valued member; without FsiPrefixSpecified
        ''' that default is never written.
        ''' </summary>
        Private fsiPrefixField As FsiTypeEnum
        
        ''' <summary>
        ''' Gate for FsiPrefix; XmlSerializer sets it to True when it reads a FsiPrefix element, so
        ''' it also records whether the value arrived in the XML.
        ''' </summary>
        Private fsiPrefixFieldSpecified As Boolean
        
        ''' <summary>
        ''' Each of the six name parts (prefix, first, middle, last, suffix, maiden) carries its own
        ''' enum value and flag, so they can be sent or omitted independently of one another.
        ''' </summary>
        Private fsiFirstField As FsiTypeEnum
        
        Private fsiFirstFieldSpecified As Boolean
        
        Private fsiMiddleField As FsiTypeEnum
        
        Private fsiMiddleFieldSpecified As Boolean
        
        Private fsiLastField As FsiTypeEnum
        
        Private fsiLastFieldSpecified As Boolean
        
        Private fsiSuffixField As FsiTypeEnum
        
        Private fsiSuffixFieldSpecified As Boolean
        
        ''' <summary>
        ''' A maiden-name value exists here with no matching maiden-name string in this class; it is
        ''' serialized like the others, only when its flag is True.
        ''' </summary>
        Private fsiMaidenField As FsiTypeEnum
        
        Private fsiMaidenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Serialized as an XML attribute on the Name element rather than as a child element,
        ''' because its property carries XmlAttribute.
        ''' </summary>
        Private typeField As NameTypeEnum
        
        ''' <summary>
        ''' The Specified convention applies to attributes too: the type attribute is written only
        ''' when this is True, and set to True when the attribute is read.
        ''' </summary>
        Private typeFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property Full() As String
            Get
                Return Me.fullField
            End Get
            Set
                Me.fullField = value
                ' Setting Full raises only "Full"; it does not notify First, Middle or Last, since
                ' none of them changes.
                Me.RaisePropertyChanged("Full")
            End Set
        End Property
        
        '''<remarks/>
        Public Property First() As String
            Get
                Return Me.firstField
            End Get
            Set
                Me.firstField = value
                Me.RaisePropertyChanged("First")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Middle() As String
            Get
                Return Me.middleField
            End Get
            Set
                Me.middleField = value
                Me.RaisePropertyChanged("Middle")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Last() As String
            Get
                Return Me.lastField
            End Get
            Set
                Me.lastField = value
                Me.RaisePropertyChanged("Last")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Suffix() As String
            Get
                Return Me.suffixField
            End Get
            Set
                Me.suffixField = value
                Me.RaisePropertyChanged("Suffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Prefix() As String
            Get
                Return Me.prefixField
            End Get
            Set
                Me.prefixField = value
                Me.RaisePropertyChanged("Prefix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiPrefix() As FsiTypeEnum
            Get
                Return Me.fsiPrefixField
            End Get
            Set
                ' The enum value is stored even while FsiPrefixSpecified is False; it simply is
                ' not written until that flag is set.
                Me.fsiPrefixField = value
                Me.RaisePropertyChanged("FsiPrefix")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiPrefixSpecified() As Boolean
            Get
                Return Me.fsiPrefixFieldSpecified
            End Get
            Set
                ' XmlSerializer calls this setter during deserialization, so listeners attached
                ' before deserialization see a "FsiPrefixSpecified" notification for each part
                ' that is present.
                Me.fsiPrefixFieldSpecified = value
                Me.RaisePropertyChanged("FsiPrefixSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiFirst() As FsiTypeEnum
            Get
                Return Me.fsiFirstField
            End Get
            Set
                Me.fsiFirstField = value
                Me.RaisePropertyChanged("FsiFirst")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiFirstSpecified() As Boolean
            Get
                Return Me.fsiFirstFieldSpecified
            End Get
            Set
                Me.fsiFirstFieldSpecified = value
                Me.RaisePropertyChanged("FsiFirstSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiMiddle() As FsiTypeEnum
            Get
                Return Me.fsiMiddleField
            End Get
            Set
                Me.fsiMiddleField = value
                Me.RaisePropertyChanged("FsiMiddle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiMiddleSpecified() As Boolean
            Get
                Return Me.fsiMiddleFieldSpecified
            End Get
            Set
                Me.fsiMiddleFieldSpecified = value
                Me.RaisePropertyChanged("FsiMiddleSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiLast() As FsiTypeEnum
            Get
                Return Me.fsiLastField
            End Get
            Set
                Me.fsiLastField = value
                Me.RaisePropertyChanged("FsiLast")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiLastSpecified() As Boolean
            Get
                Return Me.fsiLastFieldSpecified
            End Get
            Set
                Me.fsiLastFieldSpecified = value
                Me.RaisePropertyChanged("FsiLastSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiSuffix() As FsiTypeEnum
            Get
                Return Me.fsiSuffixField
            End Get
            Set
                Me.fsiSuffixField = value
                Me.RaisePropertyChanged("FsiSuffix")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiSuffixSpecified() As Boolean
            Get
                Return Me.fsiSuffixFieldSpecified
            End Get
            Set
                Me.fsiSuffixFieldSpecified = value
                Me.RaisePropertyChanged("FsiSuffixSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiMaiden() As FsiTypeEnum
            Get
                Return Me.fsiMaidenField
            End Get
            Set
                Me.fsiMaidenField = value
                Me.RaisePropertyChanged("FsiMaiden")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiMaidenSpecified() As Boolean
            Get
                Return Me.fsiMaidenFieldSpecified
            End Get
            Set
                Me.fsiMaidenFieldSpecified = value
                Me.RaisePropertyChanged("FsiMaidenSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property type() As NameTypeEnum
            Get
                ' The property name is lowercase, so it matches the attribute name written to the
                ' XML; renaming it would change the attribute name unless an explicit
                ' AttributeName is added.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                ' The raised name is the lowercase "type", matching the property as declared, so
                ' listeners must use that exact spelling.
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property typeSpecified() As Boolean
            Get
                ' Returns whether the type attribute will be written, or whether it was present
                ' when the object was read.
                Return Me.typeFieldSpecified
            End Get
            Set
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("typeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and helper rather than sharing a base class, so a
        ''' listener must subscribe separately to each nested object it wants to watch.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call creates fresh event args carrying only the property name; handlers that
            ' need the value read it back from the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Street number, direction, name, suffix and unit components are kept separately alongside
        ''' StreetAddress1 and StreetAddress2; nothing keeps the parsed parts and the free-form
        ''' lines in agreement.
        ''' </summary>
        Private streetNumberField As String
        
        Private streetPreDirectionField As String
        
        Private streetNameField As String
        
        Private streetSuffixField As String
        
        Private streetPostDirectionField As String
        
        Private unitDesignationField As String
        
        Private unitNumberField As String
        
        ''' <summary>
        ''' Free-form address lines that can be filled instead of, or as well as, the parsed street
        ''' components above.
        ''' </summary>
        Private streetAddress1Field As String
        
        Private streetAddress2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        ''' <summary>
        ''' Stored as a string so leading zeros survive: "02134" stays five characters, whereas an
        ''' integer would turn it into 2134.
        ''' </summary>
        Private zip5Field As String
        
        ''' <summary>
        ''' The four-digit extension is kept apart from Zip5; nothing joins them with a hyphen or
        ''' checks their length.
        ''' </summary>
        Private zip4Field As String
        
        Private countyField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' A general postal code held independently of Zip5 and Zip4; setting one does not fill the
        ''' others.
        ''' </summary>
        Private postalCodeField As String
        
        ''' <summary>
        ''' A combined state, city and ZIP string stored as given; it is not parsed into, or built
        ''' from, State, City and the ZIP fields.
        ''' </summary>
        Private stateCityZipField As String
        
        ''' <summary>
        ''' Short limits the value to the range -32768 to 32767; an assignment outside that range
        ''' from a wider type fails at conversion time before it reaches this field.
        ''' </summary>
        Private yearsAtAddressField As Short
        
        ''' <summary>
        ''' Gate for YearsAtAddress; 0 years is written only when this flag is True, which separates
        ''' "under a year" from "not supplied".
        ''' </summary>
        Private yearsAtAddressFieldSpecified As Boolean
        
        ''' <summary>
        ''' No relation with YearsAtAddress is enforced, so a combination such as 2 years and 14
        ''' months is stored and serialized as given.
        ''' </summary>
        Private monthsAtAddressField As Short
        
        Private monthsAtAddressFieldSpecified As Boolean
        
        ''' <summary>
        ''' Neither date has a Specified flag, so both are always written; an unset one goes out as
        ''' Date's default value.
        ''' </summary>
        Private dateFirstAtAddressField As Date
        
        ''' <summary>
        ''' Nothing checks that the last date falls on or after the first date.
        ''' </summary>
        Private dateLastAtAddressField As Date
        
        ''' <summary>
        ''' Written as an attribute of type xs:ID; under XML Schema such a value must be an NCName
        ''' (for example "a1", not "1a") and unique within one document, and nothing in this class
        ''' enforces uniqueness.
        ''' </summary>
        Private addressIdField As String
        
        '''<remarks/>
        Public Property StreetNumber() As String
            Get
                ' Returned exactly as stored, including Nothing when the street number was never
                ' set or was absent from the XML.
                Return Me.streetNumberField
            End Get
            Set
                Me.streetNumberField = value
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set
                ' Setting a free-form line does not clear or update the parsed street components,
                ' so both forms can coexist and disagree.
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set
                ' No length or digit check, so a value such as "123" or "ABCDE" is stored and
                ' serialized unchanged.
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property
        
        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
                Me.RaisePropertyChanged("County")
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
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearsAtAddress() As Short
            Get
                Return Me.yearsAtAddressField
            End Get
            Set
                ' The value is kept even when YearsAtAddressSpecified is False; only serialization
                ' depends on the flag.
                Me.yearsAtAddressField = value
                Me.RaisePropertyChanged("YearsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearsAtAddressSpecified() As Boolean
            Get
                Return Me.yearsAtAddressFieldSpecified
            End Get
            Set
                Me.yearsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("YearsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MonthsAtAddress() As Short
            Get
                Return Me.monthsAtAddressField
            End Get
            Set
                Me.monthsAtAddressField = value
                Me.RaisePropertyChanged("MonthsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MonthsAtAddressSpecified() As Boolean
            Get
                Return Me.monthsAtAddressFieldSpecified
            End Get
            Set
                Me.monthsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("MonthsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateFirstAtAddress() As Date
            Get
                Return Me.dateFirstAtAddressField
            End Get
            Set
                ' No Specified gate exists here, so assigning this date is the only way to avoid
                ' sending the default date.
                Me.dateFirstAtAddressField = value
                Me.RaisePropertyChanged("DateFirstAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateLastAtAddress() As Date
            Get
                Return Me.dateLastAtAddressField
            End Get
            Set
                Me.dateLastAtAddressField = value
                Me.RaisePropertyChanged("DateLastAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property addressId() As String
            Get
                ' Nothing when unset; XmlSerializer then omits the attribute, since a Nothing
                ' string is never written.
                Return Me.addressIdField
            End Get
            Set
                Me.addressIdField = value
                Me.RaisePropertyChanged("addressId")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached to an address object hear only changes to that address, not to the
        ''' record that contains it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this address object, so a handler attached to several addresses can
            ' tell which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class DriversLicense
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The class is marked as an anonymous schema type, so it has no type name of its own in
        ''' the schema and is described only inline where the element is used. This enum value is
        ''' written only when ClassificationSpecified is True.
        ''' </summary>
        Private classificationField As DriversLicenseClassificationEnum
        
        ''' <summary>
        ''' Set to True by XmlSerializer when a Classification element is read; until then
        ''' Classification holds the enum's zero-valued member.
        ''' </summary>
        Private classificationFieldSpecified As Boolean
        
        ''' <summary>
        ''' License number and issuing state are independent strings; no format check or pairing
        ''' rule is applied.
        ''' </summary>
        Private driversLicenseNumberField As String
        
        Private driversLicenseStateField As String
        
        ''' <summary>
        ''' Unlike Name's lowercase type attribute, this is a child element named "Type", written
        ''' only when TypeSpecified is True.
        ''' </summary>
        Private typeField As DriversLicenseTypeEnum
        
        Private typeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Issue and expiration dates have no Specified flags, so both are always serialized, and
        ''' no order check between them is made.
        ''' </summary>
        Private issueDateField As Date
        
        Private expirationDateField As Date
        
        ''' <summary>
        ''' Free-form restriction text, written as element text when set and omitted when Nothing.
        ''' </summary>
        Private restrictionField As String
        
        Private fieldStatusIndField As DriversLicenseFieldStatusInd
        
        ''' <summary>
        ''' Enum value written only when HistorySpecified is True; its default is the enum's
        ''' zero-valued member.
        ''' </summary>
        Private historyField As DrivingLicenceHistoryTypeEnum
        
        Private historyFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer with no range check; it is serialized only when DrivingExperienceLengthSpecified
        ''' is True.
        ''' </summary>
        Private drivingExperienceLengthField As Integer
        
        ''' <summary>
        ''' Lets a zero-length experience be sent explicitly, since 0 is also the value a new object
        ''' starts with.
        ''' </summary>
        Private drivingExperienceLengthFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same name as the address's UnitNumber but a separate field; setting one has no effect on
        ''' the other.
        ''' </summary>
        Private unitNumberField As String
        
        '''<remarks/>
        Public Property Classification() As DriversLicenseClassificationEnum
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                ' Fires on every assignment, even one that leaves the value unchanged, because
                ' there is no comparison with the old value.
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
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
        
        '''<remarks/>
        Public Property Type() As DriversLicenseTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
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
                ' Clearing this keeps the stored Type value but stops XmlSerializer from writing
                ' it.
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IssueDate() As Date
            Get
                Return Me.issueDateField
            End Get
            Set
                Me.issueDateField = value
                ' Any Date is accepted, including one after ExpirationDate; no relation between
                ' the two is enforced.
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpirationDate() As Date
            Get
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Restriction() As String
            Get
                Return Me.restrictionField
            End Get
            Set
                Me.restrictionField = value
                Me.RaisePropertyChanged("Restriction")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusInd() As DriversLicenseFieldStatusInd
            Get
                Return Me.fieldStatusIndField
            End Get
            Set
                Me.fieldStatusIndField = value
                Me.RaisePropertyChanged("FieldStatusInd")
            End Set
        End Property
        
        '''<remarks/>
        Public Property History() As DrivingLicenceHistoryTypeEnum
            Get
                Return Me.historyField
            End Get
            Set
                Me.historyField = value
                Me.RaisePropertyChanged("History")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HistorySpecified() As Boolean
            Get
                Return Me.historyFieldSpecified
            End Get
            Set
                Me.historyFieldSpecified = value
                Me.RaisePropertyChanged("HistorySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DrivingExperienceLength() As Integer
            Get
                Return Me.drivingExperienceLengthField
            End Get
            Set
                Me.drivingExperienceLengthField = value
                Me.RaisePropertyChanged("DrivingExperienceLength")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DrivingExperienceLengthSpecified() As Boolean
            Get
                Return Me.drivingExperienceLengthFieldSpecified
            End Get
            Set
                ' Raising a notification for the flag lets a bound view show or hide the
                ' experience value independently of the number itself.
                Me.drivingExperienceLengthFieldSpecified = value
                Me.RaisePropertyChanged("DrivingExperienceLengthSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared per class like the others; the record that contains this license receives no
        ''' event when the license changes internally.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Event args carry only the property name, so handlers read the new value back from
            ' the sender, which is always this license object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
