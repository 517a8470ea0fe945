' Holds the XML-mapped data for one insurance background report. InsLifeEIRResult pairs a summary
' of counts and indicators (InsBPSSummary) with a detailed person record (InsBPSReportIndividual).
' That record nests a best-known identity (InsBpsReportBestInfo with its InsBpsReportBestInfoPhone
' list) and per-address histories (InsBpsReportAddress). The Xml.Serialization attributes shape
' how XmlSerializer reads and writes the tree; reading fills it top-down by calling each setter.
' Every setter stores its value and then raises PropertyChanged with the property's name,
' including setters called during reading, and no class does anything else. Optional value-type
' members are paired with an XmlIgnore'd Specified flag that records whether the element was
' present or should be written.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' One address entry in the report's address history: who lived there, when it was seen, and
    ''' its linked properties and phones. XmlType places the type under the given URN so its XML
    ''' matches the service's schema. Serializable also allows runtime serialization of the fields,
    ''' and DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsBpsReportAddress
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing arrays in this class are held by reference. Replacing a whole array through its
        ''' setter raises PropertyChanged, but changing an element inside it does not, so listeners
        ''' only hear about whole-array swaps.
        ''' </summary>
        Private residentsField() As InsBpsReportIdentity
        
        Private addressField As AddressEx
        
        Private subjectNameField As Name
        
        Private locationIdField As String
        
        ''' <summary>
        ''' Date members have no Specified companion, so XmlSerializer always writes them. When the
        ''' element is absent on read, the member stays at the Date default (midnight, January 1 of
        ''' year 1), which cannot be told apart from a real value of that date.
        ''' </summary>
        Private dateLastSeenField As [Date]
        
        Private dateFirstSeenField As [Date]
        
        Private sharedField As Boolean
        
        ''' <summary>
        ''' Paired with sharedField: XmlSerializer writes the Shared element only while this is
        ''' True, and sets it True when the element appears on read. Example: Shared = False with
        ''' the flag False omits the element. After reading a document without the element, Shared
        ''' is False and the flag stays False, so only the flag tells "false" from "missing".
        ''' </summary>
        Private sharedFieldSpecified As Boolean
        
        Private verifiedField As Boolean
        
        Private verifiedFieldSpecified As Boolean
        
        Private propertiesField() As InsBpsReportProperty
        
        Private phonesField() As InsBpsReportPhone
        
        ''' <summary>
        ''' Each child element is named Identity inside a Residents wrapper element. With
        ''' IsNullable:=false, a Nothing entry in the array is left out rather than written as an
        ''' xsi:nil element. A Nothing array omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Identity", IsNullable:=false)>  _
        Public Property Residents() As InsBpsReportIdentity()
            Get
                Return Me.residentsField
            End Get
            Set
                Me.residentsField = value
                ' The string must match the property name exactly; renaming the property without
                ' changing this literal leaves listeners watching the old name. The event fires on
                ' every assignment, even when the new value equals the old one.
                Me.RaisePropertyChanged("Residents")
            End Set
        End Property
        
        Public Property Address() As AddressEx
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property SubjectName() As Name
            Get
                Return Me.subjectNameField
            End Get
            Set
                Me.subjectNameField = value
                Me.RaisePropertyChanged("SubjectName")
            End Set
        End Property
        
        Public Property LocationId() As String
            Get
                Return Me.locationIdField
            End Get
            Set
                Me.locationIdField = value
                Me.RaisePropertyChanged("LocationId")
            End Set
        End Property
        
        Public Property DateLastSeen() As [Date]
            Get
                Return Me.dateLastSeenField
            End Get
            Set
                Me.dateLastSeenField = value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property
        
        Public Property DateFirstSeen() As [Date]
            Get
                Return Me.dateFirstSeenField
            End Get
            Set
                Me.dateFirstSeenField = value
                Me.RaisePropertyChanged("DateFirstSeen")
            End Set
        End Property
        
        ''' <summary>
        ''' Brackets are needed because Shared is a Visual Basic keyword; the XML element name still
        ''' comes from the property name, Shared.
        ''' </summary>
        Public Property [Shared]() As Boolean
            Get
                Return Me.sharedField
            End Get
            Set
                Me.sharedField = value
                Me.RaisePropertyChanged("Shared")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer recognises the
        ''' member-plus-Specified naming pattern and consults the flag instead. Setting Shared alone
        ''' does not make the element appear in output; this flag must also be True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SharedSpecified() As Boolean
            Get
                Return Me.sharedFieldSpecified
            End Get
            Set
                Me.sharedFieldSpecified = value
                Me.RaisePropertyChanged("SharedSpecified")
            End Set
        End Property
        
        Public Property Verified() As Boolean
            Get
                Return Me.verifiedField
            End Get
            Set
                Me.verifiedField = value
                Me.RaisePropertyChanged("Verified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property VerifiedSpecified() As Boolean
            Get
                Return Me.verifiedFieldSpecified
            End Get
            Set
                Me.verifiedFieldSpecified = value
                Me.RaisePropertyChanged("VerifiedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are written as Property elements. InsBPSReportIndividual.Properties uses the same
        ''' item name and item type, so both arrays read and write the same record shape.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Property", IsNullable:=false)>  _
        Public Property Properties() As InsBpsReportProperty()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
                Me.RaisePropertyChanged("Properties")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Phone", IsNullable:=false)>  _
        Public Property Phones() As InsBpsReportPhone()
            Get
                Return Me.phonesField
            End Get
            Set
                Me.phonesField = value
                Me.RaisePropertyChanged("Phones")
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets data binding and other listeners subscribe. The
        ''' event args carry only the property name, not the old or new value, so a listener has to
        ''' read the property again to see what changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so a setter called before
            ' anyone subscribes simply stores the value. Protected lets a derived class raise the
            ' event for its own members.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Phone entry of the best-known record, holding the number and its time zone as plain strings.
    ''' Nothing here checks length, digits or time-zone format, so values are kept exactly as they
    ''' were read or assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsBpsReportBestInfoPhone
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private phone10Field As String
        
        Private timeZoneField As String
        
        Public Property Phone10() As String
            Get
                Return Me.phone10Field
            End Get
            Set
                Me.phone10Field = value
                Me.RaisePropertyChanged("Phone10")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Single consolidated identity for the person: name, gender, address, DOD, DOB, phones and
    ''' SSN. It sits under InsBPSReportIndividual.BestInfo, while alternate and historical entries
    ''' live in that class's arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsBpsReportBestInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As Name
        
        Private genderField As String
        
        ''' <summary>
        ''' Declared as AddressType, whereas InsBpsReportAddress.Address is declared as AddressEx.
        ''' Code that moves addresses between the two places works with two differently declared
        ''' types.
        ''' </summary>
        Private addressField As AddressType
        
        ''' <summary>
        ''' DOD and DOB are plain Dates without Specified flags. An unreported value reads back as
        ''' the Date default, and serializing this object always writes both elements.
        ''' </summary>
        Private dODField As [Date]
        
        Private phonesField() As InsBpsReportBestInfoPhone
        
        Private dOBField As [Date]
        
        ''' <summary>
        ''' SSN and Gender are stored as free text with no format checks here; any display or
        ''' comparison rules are left to the code that reads them.
        ''' </summary>
        Private sSNField As String
        
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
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
        
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property DOD() As [Date]
            Get
                Return Me.dODField
            End Get
            Set
                Me.dODField = value
                Me.RaisePropertyChanged("DOD")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are named Phone in the XML, as in InsBpsReportAddress.Phones, but the item type
        ''' here is InsBpsReportBestInfoPhone. The two lists therefore deserialize into different
        ''' classes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Phone", IsNullable:=false)>  _
        Public Property Phones() As InsBpsReportBestInfoPhone()
            Get
                Return Me.phonesField
            End Get
            Set
                Me.phonesField = value
                Me.RaisePropertyChanged("Phones")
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
        
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Detailed record for one person: an identifier, the best-known identity, and one array per
    ''' category of record. Each array maps to a wrapper element named after the property, holding
    ''' repeated items named by its XmlArrayItem attribute. Example: an empty Bankruptcies wrapper
    ''' yields a zero-length array, while a missing wrapper leaves Nothing, so code that loops over
    ''' these arrays meets both cases.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsBPSReportIndividual
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' UniqueId has no Specified flag. As a reference type it is left out of the output when
        ''' Nothing, and it stays Nothing when the element is absent on read.
        ''' </summary>
        Private uniqueIdField As String
        
        Private bestInfoField As InsBpsReportBestInfo
        
        Private bpsReportAddressesField() As InsBpsReportAddress
        
        Private aKAsField() As InsBpsReportIdentity
        
        Private oldPhonesField() As InsBpsReportOldPhone
        
        Private bankruptciesField() As BankruptcyReportRecord
        
        Private waterCraftsField() As InsWaterCraftReportRecord
        
        Private criminalRecordsField() As CrimReportRecord
        
        Private professionalLicensesField() As ProfessionalLicenseRecord
        
        Private propertiesField() As InsBpsReportProperty
        
        Private impostersField() As InsBpsReportImposter
        
        Private liensJudgementsField() As LienJudgementReportRecord
        
        Private uCCFilingsField() As UCCReport2Record
        
        Private fAACertificationsField() As InsFAACertification
        
        Private aircraftsField() As AircraftReportRecord
        
        Private huntingFishingLicensesField() As HuntFishRecord
        
        Private weaponPermitsField() As WeaponRecord
        
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        Public Property BestInfo() As InsBpsReportBestInfo
            Get
                Return Me.bestInfoField
            End Get
            Set
                Me.bestInfoField = value
                Me.RaisePropertyChanged("BestInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are named BpsReportAddress, and each one brings its own Residents, Properties and
        ''' Phones arrays, so the tree can be several levels deep. Each level raises its own
        ''' PropertyChanged; nothing forwards inner changes up to this object.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("BpsReportAddress", IsNullable:=false)>  _
        Public Property BpsReportAddresses() As InsBpsReportAddress()
            Get
                Return Me.bpsReportAddressesField
            End Get
            Set
                Me.bpsReportAddressesField = value
                Me.RaisePropertyChanged("BpsReportAddresses")
            End Set
        End Property
        
        ''' <summary>
        ''' The Identity item name and type are shared with InsBpsReportAddress.Residents, so
        ''' alternate identities and address residents are read from the same element shape.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Identity", IsNullable:=false)>  _
        Public Property AKAs() As InsBpsReportIdentity()
            Get
                Return Me.aKAsField
            End Get
            Set
                Me.aKAsField = value
                Me.RaisePropertyChanged("AKAs")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("OldPhone", IsNullable:=false)>  _
        Public Property OldPhones() As InsBpsReportOldPhone()
            Get
                Return Me.oldPhonesField
            End Get
            Set
                Me.oldPhonesField = value
                Me.RaisePropertyChanged("OldPhones")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer matches incoming children by these item names on read. A child element
        ''' with any other name inside the wrapper is not mapped into the array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Bankruptcy", IsNullable:=false)>  _
        Public Property Bankruptcies() As BankruptcyReportRecord()
            Get
                Return Me.bankruptciesField
            End Get
            Set
                Me.bankruptciesField = value
                Me.RaisePropertyChanged("Bankruptcies")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("WaterCraft", IsNullable:=false)>  _
        Public Property WaterCrafts() As InsWaterCraftReportRecord()
            Get
                Return Me.waterCraftsField
            End Get
            Set
                Me.waterCraftsField = value
                Me.RaisePropertyChanged("WaterCrafts")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Criminal", IsNullable:=false)>  _
        Public Property CriminalRecords() As CrimReportRecord()
            Get
                Return Me.criminalRecordsField
            End Get
            Set
                Me.criminalRecordsField = value
                Me.RaisePropertyChanged("CriminalRecords")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("ProfessionalLicense", IsNullable:=false)>  _
        Public Property ProfessionalLicenses() As ProfessionalLicenseRecord()
            Get
                Return Me.professionalLicensesField
            End Get
            Set
                Me.professionalLicensesField = value
                Me.RaisePropertyChanged("ProfessionalLicenses")
            End Set
        End Property
        
        ''' <summary>
        ''' Shares its item type with InsBpsReportAddress.Properties, so the same kind of property
        ''' record can appear at person level and under an address. Nothing in these classes links
        ''' or deduplicates the two.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Property", IsNullable:=false)>  _
        Public Property Properties() As InsBpsReportProperty()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
                Me.RaisePropertyChanged("Properties")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Imposter", IsNullable:=false)>  _
        Public Property Imposters() As InsBpsReportImposter()
            Get
                Return Me.impostersField
            End Get
            Set
                Me.impostersField = value
                Me.RaisePropertyChanged("Imposters")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("LienJudgement", IsNullable:=false)>  _
        Public Property LiensJudgements() As LienJudgementReportRecord()
            Get
                Return Me.liensJudgementsField
            End Get
            Set
                Me.liensJudgementsField = value
                Me.RaisePropertyChanged("LiensJudgements")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("UCCFiling", IsNullable:=false)>  _
        Public Property UCCFilings() As UCCReport2Record()
            Get
                Return Me.uCCFilingsField
            End Get
            Set
                Me.uCCFilingsField = value
                Me.RaisePropertyChanged("UCCFilings")
            End Set
        End Property
        
        ''' <summary>
        ''' The wrapper's items are named Certification rather than after the type, so matching on
        ''' read depends on this attribute, not on the InsFAACertification class name.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Certification", IsNullable:=false)>  _
        Public Property FAACertifications() As InsFAACertification()
            Get
                Return Me.fAACertificationsField
            End Get
            Set
                Me.fAACertificationsField = value
                Me.RaisePropertyChanged("FAACertifications")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Aircraft", IsNullable:=false)>  _
        Public Property Aircrafts() As AircraftReportRecord()
            Get
                Return Me.aircraftsField
            End Get
            Set
                Me.aircraftsField = value
                Me.RaisePropertyChanged("Aircrafts")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("HuntingFishingLicense", IsNullable:=false)>  _
        Public Property HuntingFishingLicenses() As HuntFishRecord()
            Get
                Return Me.huntingFishingLicensesField
            End Get
            Set
                Me.huntingFishingLicensesField = value
                Me.RaisePropertyChanged("HuntingFishingLicenses")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("WeaponPermit", IsNullable:=false)>  _
        Public Property WeaponPermits() As WeaponRecord()
            Get
                Return Me.weaponPermitsField
            End Get
            Set
                Me.weaponPermitsField = value
                Me.RaisePropertyChanged("WeaponPermits")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Roll-up of the report: per-category summary objects, counts and string indicators. Nothing
    ''' here computes these values from InsBPSReportIndividual; each member is read from its own
    ''' element, so a count here need not equal the length of the matching array there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsBPSSummary
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private propertyDataField As InsPropertySummary
        
        Private liensAndJudgementsField As InsFilingsSummary
        
        Private bankruptcyField As InsBankruptcySummary
        
        Private fAACertificationsField As InsFAASummary
        
        Private criminalField As InsCriminalSummary
        
        ''' <summary>
        ''' Indicator members here (this one, ConcealedWeapons and HasFAAAircraftRegistration) are
        ''' strings, not Booleans. Whatever text is read is kept unparsed, and callers compare it as
        ''' text.
        ''' </summary>
        Private huntingFishingIndicatorField As String
        
        Private professionalLicenseField As InsProfLicSummary
        
        Private totalUCCFilingsField As Integer
        
        ''' <summary>
        ''' Works with TotalUCCFilings. Example: reading
        ''' &lt;TotalUCCFilings&gt;3&lt;/TotalUCCFilings&gt; leaves the value 3 and this flag True;
        ''' a response without the element leaves 0 and False. A genuine count of 0 is therefore
        ''' recognisable only by the flag being True.
        ''' </summary>
        Private totalUCCFilingsFieldSpecified As Boolean
        
        Private totalWatercraftsField As Integer
        
        Private totalWatercraftsFieldSpecified As Boolean
        
        Private concealedWeaponsField As String
        
        Private hasFAAAircraftRegistrationField As String
        
        Public Property PropertyData() As InsPropertySummary
            Get
                Return Me.propertyDataField
            End Get
            Set
                Me.propertyDataField = value
                Me.RaisePropertyChanged("PropertyData")
            End Set
        End Property
        
        Public Property LiensAndJudgements() As InsFilingsSummary
            Get
                Return Me.liensAndJudgementsField
            End Get
            Set
                Me.liensAndJudgementsField = value
                Me.RaisePropertyChanged("LiensAndJudgements")
            End Set
        End Property
        
        Public Property Bankruptcy() As InsBankruptcySummary
            Get
                Return Me.bankruptcyField
            End Get
            Set
                Me.bankruptcyField = value
                Me.RaisePropertyChanged("Bankruptcy")
            End Set
        End Property
        
        Public Property FAACertifications() As InsFAASummary
            Get
                Return Me.fAACertificationsField
            End Get
            Set
                Me.fAACertificationsField = value
                Me.RaisePropertyChanged("FAACertifications")
            End Set
        End Property
        
        Public Property Criminal() As InsCriminalSummary
            Get
                Return Me.criminalField
            End Get
            Set
                Me.criminalField = value
                Me.RaisePropertyChanged("Criminal")
            End Set
        End Property
        
        Public Property HuntingFishingIndicator() As String
            Get
                Return Me.huntingFishingIndicatorField
            End Get
            Set
                Me.huntingFishingIndicatorField = value
                Me.RaisePropertyChanged("HuntingFishingIndicator")
            End Set
        End Property
        
        Public Property ProfessionalLicense() As InsProfLicSummary
            Get
                Return Me.professionalLicenseField
            End Get
            Set
                Me.professionalLicenseField = value
                Me.RaisePropertyChanged("ProfessionalLicense")
            End Set
        End Property
        
        Public Property TotalUCCFilings() As Integer
            Get
                Return Me.totalUCCFilingsField
            End Get
            Set
                Me.totalUCCFilingsField = value
                Me.RaisePropertyChanged("TotalUCCFilings")
            End Set
        End Property
        
        ''' <summary>
        ''' To send a count, set both the value and this flag. Setting TotalUCCFilings to 4 while
        ''' this stays False drops the element from output; each of the two assignments raises its
        ''' own PropertyChanged. TotalWatercrafts and its flag follow the same rule.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TotalUCCFilingsSpecified() As Boolean
            Get
                Return Me.totalUCCFilingsFieldSpecified
            End Get
            Set
                Me.totalUCCFilingsFieldSpecified = value
                Me.RaisePropertyChanged("TotalUCCFilingsSpecified")
            End Set
        End Property
        
        Public Property TotalWatercrafts() As Integer
            Get
                Return Me.totalWatercraftsField
            End Get
            Set
                Me.totalWatercraftsField = value
                Me.RaisePropertyChanged("TotalWatercrafts")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TotalWatercraftsSpecified() As Boolean
            Get
                Return Me.totalWatercraftsFieldSpecified
            End Get
            Set
                Me.totalWatercraftsFieldSpecified = value
                Me.RaisePropertyChanged("TotalWatercraftsSpecified")
            End Set
        End Property
        
        Public Property ConcealedWeapons() As String
            Get
                Return Me.concealedWeaponsField
            End Get
            Set
                Me.concealedWeaponsField = value
                Me.RaisePropertyChanged("ConcealedWeapons")
            End Set
        End Property
        
        Public Property HasFAAAircraftRegistration() As String
            Get
                Return Me.hasFAAAircraftRegistrationField
            End Get
            Set
                Me.hasFAAAircraftRegistrationField = value
                Me.RaisePropertyChanged("HasFAAAircraftRegistration")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top of this tree: a result pairs the summary with the detailed individual record,
    ''' transaction details and a formatted report. All four are independent references that start
    ''' as Nothing. A response that lacks any of them leaves it unset, so each one needs a check
    ''' before drilling down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsLifeEIRResult
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private summaryField As InsBPSSummary
        
        Private individualField As InsBPSReportIndividual
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        Private formattedReportField As FormattedReportInfo
        
        Public Property Summary() As InsBPSSummary
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
                Me.RaisePropertyChanged("Summary")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing Individual raises PropertyChanged only for Individual, not for the inner
        ''' properties. Listeners attached to the old inner objects keep watching them until they
        ''' subscribe to the new ones.
        ''' </summary>
        Public Property Individual() As InsBPSReportIndividual
            Get
                Return Me.individualField
            End Get
            Set
                Me.individualField = value
                Me.RaisePropertyChanged("Individual")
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
