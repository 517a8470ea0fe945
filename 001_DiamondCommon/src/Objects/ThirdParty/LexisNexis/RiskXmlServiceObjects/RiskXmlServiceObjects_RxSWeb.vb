' Defines data holders that XmlSerializer reads and writes for an XML risk-report service, with
' each class bound by XmlTypeAttribute to one XML namespace and each element named after its
' property. Every class pairs private backing fields with public properties. Each setter stores
' the value and then raises PropertyChanged through the class's own RaisePropertyChanged, so bound
' views see each assignment. Some Integer members, and Verified, have a companion XmlIgnore'd
' Specified flag that decides whether the element is written and records whether it was read.
' EnhancedSSNInfo, EnhancedPhoneInfo and EnhancedAddress each hold an array of
' InsMultiProductHighRiskIndicator, the one class here the others reuse.
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' XmlTypeAttribute places DLInfo in the service's namespace, so XmlSerializer only matches
    ''' elements qualified with that namespace. DebuggerStepThrough makes the debugger step over
    ''' these accessors, and DesignerCategory("code") keeps the class opening in the code editor.
    ''' The same attribute set repeats on every class below and must be changed on all of them
    ''' together if the namespace changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DLInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until assigned or read from XML, and a Nothing string is left out of the
        ''' serialized output rather than written as an empty element.
        ''' </summary>
        Private dLNumberField As String

        Private dLStateField As String

        ''' <summary>
        ''' With no XmlElementAttribute, the element name is the property name, so renaming this
        ''' property changes what XmlSerializer writes and expects to read.
        ''' </summary>
        Public Property DLNumber() As String
            Get
                Return Me.dLNumberField
            End Get
            Set
                ' The value is stored before the event is raised, so a PropertyChanged handler
                ' that reads DLNumber already sees the new value.
                Me.dLNumberField = value
                ' Raised on every assignment, even when the new value equals the old one, because
                ' no comparison is made first.
                Me.RaisePropertyChanged("DLNumber")
            End Set
        End Property

        Public Property DLState() As String
            Get
                Return Me.dLStateField
            End Get
            Set
                Me.dLStateField = value
                Me.RaisePropertyChanged("DLState")
            End Set
        End Property

        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so instances that are only
        ''' serialized and never bound work without subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The name passed in must match a property name exactly, as each setter does, or bindings
        ''' keyed on that property will not refresh; Protected lets subclasses raise it for their
        ''' own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same pattern as DLInfo: a Date member that is always written and an Integer member that is
    ''' written only when its Specified flag allows it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DODInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Date is a value type and is never Nothing; an unset DOD holds Date.MinValue (1 January
        ''' of year 1). Without a Specified flag, that value is still written as an element.
        ''' </summary>
        Private dODField As Date

        Private ageAtDeathField As Integer

        ''' <summary>
        ''' XmlSerializer writes AgeAtDeath only when this flag is True, and sets it to True when
        ''' the element was present on read. For example, AgeAtDeath = 0 with the flag False writes
        ''' nothing, and with the flag True writes 0.
        ''' </summary>
        Private ageAtDeathFieldSpecified As Boolean

        Public Property DOD() As Date
            Get
                Return Me.dODField
            End Get
            Set
                Me.dODField = value
                Me.RaisePropertyChanged("DOD")
            End Set
        End Property

        Public Property AgeAtDeath() As Integer
            Get
                Return Me.ageAtDeathField
            End Get
            Set
                ' Setting AgeAtDeath does not set AgeAtDeathSpecified, so code that builds an
                ' instance must set both or the value is dropped on serialization.
                Me.ageAtDeathField = value
                Me.RaisePropertyChanged("AgeAtDeath")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer links it to AgeAtDeath
        ''' only through the exact name AgeAtDeath plus the suffix Specified, so both must be
        ''' renamed together.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AgeAtDeathSpecified() As Boolean
            Get
                Return Me.ageAtDeathFieldSpecified
            End Get
            Set
                Me.ageAtDeathFieldSpecified = value
                Me.RaisePropertyChanged("AgeAtDeathSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Mirrors DODInfo: DOB is always written, and CurrentAge is governed by CurrentAgeSpecified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DOBInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An absent DOB element reads back as Date.MinValue, which cannot be told apart from a
        ''' real value of that date.
        ''' </summary>
        Private dOBField As Date

        Private currentAgeField As Integer

        ''' <summary>
        ''' When False after a read, CurrentAge was not in the XML and its 0 is only the Integer
        ''' default, not a reported age.
        ''' </summary>
        Private currentAgeFieldSpecified As Boolean

        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        Public Property CurrentAge() As Integer
            Get
                Return Me.currentAgeField
            End Get
            Set
                ' Does not touch CurrentAgeSpecified; set that flag as well when CurrentAge must
                ' appear in the output.
                Me.currentAgeField = value
                Me.RaisePropertyChanged("CurrentAge")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CurrentAgeSpecified() As Boolean
            Get
                Return Me.currentAgeFieldSpecified
            End Get
            Set
                Me.currentAgeFieldSpecified = value
                Me.RaisePropertyChanged("CurrentAgeSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds string and Date members plus an array of InsMultiProductHighRiskIndicator. None of its
    ''' members has a Specified flag, so both dates are always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class EnhancedSSNInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        Private sSNField As String

        ''' <summary>
        ''' Typed as String rather than Boolean, so whatever text the service sends is kept
        ''' unchanged and callers must compare the text themselves.
        ''' </summary>
        Private validField As String

        Private issuedLocationField As String

        ''' <summary>
        ''' No check ties IssuedStartDate to IssuedEndDate; unset, both hold Date.MinValue and are
        ''' still serialized.
        ''' </summary>
        Private issuedStartDateField As Date

        Private issuedEndDateField As Date

        ''' <summary>
        ''' Remains Nothing when the wrapper element is absent on read, so callers should test for
        ''' Nothing before indexing or looping.
        ''' </summary>
        Private highRiskIndicatorsField() As InsMultiProductHighRiskIndicator

        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        Public Property Valid() As String
            Get
                Return Me.validField
            End Get
            Set
                Me.validField = value
                Me.RaisePropertyChanged("Valid")
            End Set
        End Property

        Public Property IssuedLocation() As String
            Get
                Return Me.issuedLocationField
            End Get
            Set
                Me.issuedLocationField = value
                Me.RaisePropertyChanged("IssuedLocation")
            End Set
        End Property

        Public Property IssuedStartDate() As Date
            Get
                Return Me.issuedStartDateField
            End Get
            Set
                Me.issuedStartDateField = value
                Me.RaisePropertyChanged("IssuedStartDate")
            End Set
        End Property

        Public Property IssuedEndDate() As Date
            Get
                Return Me.issuedEndDateField
            End Get
            Set
                Me.issuedEndDateField = value
                Me.RaisePropertyChanged("IssuedEndDate")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a HighRiskIndicators wrapper element holding one HighRiskIndicator child
        ''' per entry. With IsNullable False, a Nothing entry is not written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("HighRiskIndicator", IsNullable:=False)>
        Public Property HighRiskIndicators() As InsMultiProductHighRiskIndicator()
            Get
                Return Me.highRiskIndicatorsField
            End Get
            Set
                Me.highRiskIndicatorsField = value
                Me.RaisePropertyChanged("HighRiskIndicators")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' The one element type reused by the HighRiskIndicators arrays of EnhancedSSNInfo,
    ''' EnhancedPhoneInfo and EnhancedAddress, so changes here affect all three.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsMultiProductHighRiskIndicator
        Implements System.ComponentModel.INotifyPropertyChanged

        Private riskIndexField As Integer

        ''' <summary>
        ''' Governs RiskIndex as the other Specified flags do; an entry read without a RiskIndex
        ''' element has this False and RiskIndex 0.
        ''' </summary>
        Private riskIndexFieldSpecified As Boolean

        ''' <summary>
        ''' Has no Specified flag because a Nothing string is simply omitted.
        ''' </summary>
        Private descriptionField As String

        Public Property RiskIndex() As Integer
            Get
                Return Me.riskIndexField
            End Get
            Set
                ' Setting RiskIndex leaves RiskIndexSpecified unchanged; set it to True to include
                ' the index in the output.
                Me.riskIndexField = value
                Me.RaisePropertyChanged("RiskIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RiskIndexSpecified() As Boolean
            Get
                Return Me.riskIndexFieldSpecified
            End Get
            Set
                Me.riskIndexFieldSpecified = value
                Me.RaisePropertyChanged("RiskIndexSpecified")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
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
    ''' The largest class here: mostly strings, three Integer-or-flag pairs (Verified, MatchType,
    ''' GongScore) and two always-written Dates. It shares the HighRiskIndicators mapping with the
    ''' other Enhanced classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class EnhancedPhoneInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as a string, so no digit count or format is enforced when it is set or read.
        ''' </summary>
        Private phone10Field As String

        Private highRiskIndicatorsField() As InsMultiProductHighRiskIndicator

        Private listedField As String

        Private typeBusinessField As String

        ''' <summary>
        ''' Backs TypeGoverment; the element name follows that spelling exactly, and correcting it
        ''' would stop the member matching the XML.
        ''' </summary>
        Private typeGovermentField As String

        Private listedNameField As String

        Private captionTextField As String

        Private businessIdField As String

        Private timeZoneField As String

        ''' <summary>
        ''' Typed TriStateBoolean and paired with verifiedFieldSpecified, so XmlSerializer writes it
        ''' only when that flag is True.
        ''' </summary>
        Private verifiedField As TriStateBoolean

        ''' <summary>
        ''' After a read, False means the Verified element was absent, and Verified then holds only
        ''' its type's default.
        ''' </summary>
        Private verifiedFieldSpecified As Boolean

        Private uniqueIdField As String

        Private typeCellField As String

        Private typeResidenceField As String

        ''' <summary>
        ''' Paired with matchTypeFieldSpecified; an unread MatchType of 0 is the Integer default,
        ''' not a received value.
        ''' </summary>
        Private matchTypeField As Integer

        Private matchTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Paired with gongScoreFieldSpecified, following the same write and read rules as
        ''' MatchType.
        ''' </summary>
        Private gongScoreField As Integer

        Private gongScoreFieldSpecified As Boolean

        Private newTypeField As String

        Private carrierField As String

        Private carrierCityField As String

        Private carrierStateField As String

        ''' <summary>
        ''' Both seen dates lack Specified flags: an absent element reads back as Date.MinValue, and
        ''' an unset one is still written.
        ''' </summary>
        Private phoneFirstSeenField As Date

        Private phoneLastSeenField As Date

        Public Property Phone10() As String
            Get
                Return Me.phone10Field
            End Get
            Set
                Me.phone10Field = value
                Me.RaisePropertyChanged("Phone10")
            End Set
        End Property

        ''' <summary>
        ''' Same wrapper-and-item mapping as EnhancedSSNInfo.HighRiskIndicators, using the same
        ''' shared item type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("HighRiskIndicator", IsNullable:=False)>
        Public Property HighRiskIndicators() As InsMultiProductHighRiskIndicator()
            Get
                Return Me.highRiskIndicatorsField
            End Get
            Set
                Me.highRiskIndicatorsField = value
                Me.RaisePropertyChanged("HighRiskIndicators")
            End Set
        End Property

        Public Property Listed() As String
            Get
                Return Me.listedField
            End Get
            Set
                Me.listedField = value
                Me.RaisePropertyChanged("Listed")
            End Set
        End Property

        Public Property TypeBusiness() As String
            Get
                Return Me.typeBusinessField
            End Get
            Set
                Me.typeBusinessField = value
                Me.RaisePropertyChanged("TypeBusiness")
            End Set
        End Property

        ''' <summary>
        ''' Maps to an element spelled TypeGoverment; keep that spelling to stay compatible with the
        ''' XML exchanged.
        ''' </summary>
        Public Property TypeGoverment() As String
            Get
                Return Me.typeGovermentField
            End Get
            Set
                Me.typeGovermentField = value
                Me.RaisePropertyChanged("TypeGoverment")
            End Set
        End Property

        Public Property ListedName() As String
            Get
                Return Me.listedNameField
            End Get
            Set
                Me.listedNameField = value
                Me.RaisePropertyChanged("ListedName")
            End Set
        End Property

        Public Property CaptionText() As String
            Get
                Return Me.captionTextField
            End Get
            Set
                Me.captionTextField = value
                Me.RaisePropertyChanged("CaptionText")
            End Set
        End Property

        Public Property BusinessId() As String
            Get
                Return Me.businessIdField
            End Get
            Set
                Me.businessIdField = value
                Me.RaisePropertyChanged("BusinessId")
            End Set
        End Property

        Public Property TimeZone() As String
            Get
                Return Me.timeZoneField
            End Get
            Set
                Me.timeZoneField = value
                Me.RaisePropertyChanged("TimeZone")
            End Set
        End Property

        Public Property Verified() As TriStateBoolean
            Get
                Return Me.verifiedField
            End Get
            Set
                ' Assigning Verified does not set VerifiedSpecified, so without that flag the
                ' value is silently left out of serialized output.
                Me.verifiedField = value
                Me.RaisePropertyChanged("Verified")
            End Set
        End Property

        ''' <summary>
        ''' Linked to Verified only by the name suffix Specified; XmlIgnore keeps the flag itself
        ''' out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property VerifiedSpecified() As Boolean
            Get
                Return Me.verifiedFieldSpecified
            End Get
            Set
                Me.verifiedFieldSpecified = value
                Me.RaisePropertyChanged("VerifiedSpecified")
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

        Public Property TypeCell() As String
            Get
                Return Me.typeCellField
            End Get
            Set
                Me.typeCellField = value
                Me.RaisePropertyChanged("TypeCell")
            End Set
        End Property

        Public Property TypeResidence() As String
            Get
                Return Me.typeResidenceField
            End Get
            Set
                Me.typeResidenceField = value
                Me.RaisePropertyChanged("TypeResidence")
            End Set
        End Property

        Public Property MatchType() As Integer
            Get
                Return Me.matchTypeField
            End Get
            Set
                ' Leaves MatchTypeSpecified as it is; set both when building output.
                Me.matchTypeField = value
                Me.RaisePropertyChanged("MatchType")
            End Set
        End Property

        ''' <summary>
        ''' True after a read only if MatchType was present in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MatchTypeSpecified() As Boolean
            Get
                Return Me.matchTypeFieldSpecified
            End Get
            Set
                Me.matchTypeFieldSpecified = value
                Me.RaisePropertyChanged("MatchTypeSpecified")
            End Set
        End Property

        Public Property GongScore() As Integer
            Get
                Return Me.gongScoreField
            End Get
            Set
                ' Leaves GongScoreSpecified as it is; without it, the score is not written.
                Me.gongScoreField = value
                Me.RaisePropertyChanged("GongScore")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer consults this flag before writing GongScore and sets it to True when the
        ''' element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property GongScoreSpecified() As Boolean
            Get
                Return Me.gongScoreFieldSpecified
            End Get
            Set
                Me.gongScoreFieldSpecified = value
                Me.RaisePropertyChanged("GongScoreSpecified")
            End Set
        End Property

        Public Property NewType() As String
            Get
                Return Me.newTypeField
            End Get
            Set
                Me.newTypeField = value
                Me.RaisePropertyChanged("NewType")
            End Set
        End Property

        Public Property Carrier() As String
            Get
                Return Me.carrierField
            End Get
            Set
                Me.carrierField = value
                Me.RaisePropertyChanged("Carrier")
            End Set
        End Property

        Public Property CarrierCity() As String
            Get
                Return Me.carrierCityField
            End Get
            Set
                Me.carrierCityField = value
                Me.RaisePropertyChanged("CarrierCity")
            End Set
        End Property

        Public Property CarrierState() As String
            Get
                Return Me.carrierStateField
            End Get
            Set
                Me.carrierStateField = value
                Me.RaisePropertyChanged("CarrierState")
            End Set
        End Property

        Public Property PhoneFirstSeen() As Date
            Get
                Return Me.phoneFirstSeenField
            End Get
            Set
                Me.phoneFirstSeenField = value
                Me.RaisePropertyChanged("PhoneFirstSeen")
            End Set
        End Property

        Public Property PhoneLastSeen() As Date
            Get
                Return Me.phoneLastSeenField
            End Get
            Set
                Me.phoneLastSeenField = value
                Me.RaisePropertyChanged("PhoneLastSeen")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a LocationId string and a nested AddressType element with the shared
    ''' HighRiskIndicators array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class EnhancedAddress
        Implements System.ComponentModel.INotifyPropertyChanged

        Private locationIdField As String

        ''' <summary>
        ''' A nested object reference; when Nothing, no Address element is written, and on read it
        ''' stays Nothing if the element is absent.
        ''' </summary>
        Private addressField As AddressType

        Private highRiskIndicatorsField() As InsMultiProductHighRiskIndicator

        Public Property LocationId() As String
            Get
                Return Me.locationIdField
            End Get
            Set
                Me.locationIdField = value
                Me.RaisePropertyChanged("LocationId")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                ' Stores the reference as given, so changes a caller later makes to that
                ' AddressType object are seen here without raising PropertyChanged on this class.
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        ''' <summary>
        ''' Same wrapper-and-item mapping as the other two HighRiskIndicators arrays; null entries
        ''' are skipped on write.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("HighRiskIndicator", IsNullable:=False)>
        Public Property HighRiskIndicators() As InsMultiProductHighRiskIndicator()
            Get
                Return Me.highRiskIndicatorsField
            End Get
            Set
                Me.highRiskIndicatorsField = value
                Me.RaisePropertyChanged("HighRiskIndicators")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Replacing a whole HighRiskIndicators array raises the event, but changing an element
        ''' inside the existing array does not, because only the setter calls this method.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
