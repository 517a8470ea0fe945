' Defines XML-serializable data classes for the insurance rules service in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. There is one per-individual report that
' holds an array for each record category, one summary that holds sub-summary objects and flat
' indicators, and four sub-summary classes for property, filings, bankruptcy and FAA data. Data
' enters and leaves through XmlSerializer, which reads and writes each public property as a child
' element named after it, using the same getters and setters shown here. Every setter first stores
' the value in its backing field and then raises PropertyChanged with the property's own name, so
' listeners always see the new value. Optional integers are paired with a Specified Boolean that
' decides whether the element is written at all.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Xml

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsBPSReportIndividualV2Type
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds one individual's report: two identifiers and a best-info object as single values, then
    ''' one array per record category. Arrays are held by reference, so replacing an element inside
    ''' a returned array raises no PropertyChanged; only assigning a whole new array does.
    ''' </summary>
    Private uniqueIdField As String
    
    ''' <summary>
    ''' Kept as a string, so the identifier text, including any leading zeros, survives a round trip
    ''' through XML without numeric conversion.
    ''' </summary>
    Private lexIdField As String
    
    Private bestInfoField As FcraInsBpsReportBestInfo
    
    ''' <summary>
    ''' Each array field stays Nothing until it is assigned or filled by deserialization.
    ''' XmlSerializer writes no wrapper element for a Nothing array, but it writes an empty wrapper
    ''' for a zero-length array, so the two cases produce different XML.
    ''' </summary>
    Private bpsReportAddressesField() As FcraInsBpsReportAddress
    
    Private aKAsField() As FcraInsBpsReportIdentity
    
    Private oldPhonesField() As FcraInsBpsReportOldPhone
    
    Private bankruptciesField() As FcraInsBankruptcy3BpsRecord
    
    Private waterCraftsField() As FcraInsWaterCraftReport2Record
    
    Private criminalRecordsField() As FcraInsCrimReportRecord
    
    Private professionalLicensesField() As FcraInsProfessionalLicenseRecord
    
    Private propertiesField() As FcraInsBpsReportProperty
    
    Private liensJudgmentsField() As FcraInsLienJudgmentReportRecord
    
    Private fAACertificationsField() As FcraInsFAACertification
    
    Private aircraftsField() As FcraInsAircraftReportRecord
    
    Private huntingFishingLicensesField() As FcraInsHuntFishRecord
    
    Private weaponPermitsField() As FcraInsWeaponRecord
    
    Private consumerStatementsField() As InsConsumerStatement
    
    Private consumerAlertsField() As InsConsumerAlert
    
    '''<remarks/>
    Public Property UniqueId() As String
        Get
            Return Me.uniqueIdField
        End Get
        Set
            ' The value is assigned before the event is raised, so a handler that reads UniqueId
            ' inside PropertyChanged sees the new value. There is no equality check, so assigning
            ' the same string again still raises the event.
            Me.uniqueIdField = value
            ' The literal must match the property name exactly, because INotifyPropertyChanged
            ' consumers match by string. Renaming the property without changing this text leaves
            ' listeners unaware of changes.
            Me.RaisePropertyChanged("UniqueId")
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
    Public Property BestInfo() As FcraInsBpsReportBestInfo
        Get
            Return Me.bestInfoField
        End Get
        Set
            Me.bestInfoField = value
            Me.RaisePropertyChanged("BestInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("BpsReportAddress", IsNullable:=false)>  _
    Public Property BpsReportAddresses() As FcraInsBpsReportAddress()
        Get
            Return Me.bpsReportAddressesField
        End Get
        Set
            ' Because of the XmlArrayItem attribute, XmlSerializer writes this array as a
            ' BpsReportAddresses wrapper with one BpsReportAddress child per entry. When reading,
            ' the deserialized array reaches the field through this setter, so the event fires
            ' then too.
            Me.bpsReportAddressesField = value
            Me.RaisePropertyChanged("BpsReportAddresses")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Identity", IsNullable:=false)>  _
    Public Property AKAs() As FcraInsBpsReportIdentity()
        Get
            Return Me.aKAsField
        End Get
        Set
            ' The child elements are named Identity, not AKA, so XML matching depends on the
            ' attribute's item name rather than the property name; changing either one alters the
            ' wire format.
            Me.aKAsField = value
            Me.RaisePropertyChanged("AKAs")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("OldPhone", IsNullable:=false)>  _
    Public Property OldPhones() As FcraInsBpsReportOldPhone()
        Get
            Return Me.oldPhonesField
        End Get
        Set
            Me.oldPhonesField = value
            Me.RaisePropertyChanged("OldPhones")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Bankruptcy", IsNullable:=false)>  _
    Public Property Bankruptcies() As FcraInsBankruptcy3BpsRecord()
        Get
            Return Me.bankruptciesField
        End Get
        Set
            Me.bankruptciesField = value
            Me.RaisePropertyChanged("Bankruptcies")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("WaterCraft", IsNullable:=false)>  _
    Public Property WaterCrafts() As FcraInsWaterCraftReport2Record()
        Get
            Return Me.waterCraftsField
        End Get
        Set
            Me.waterCraftsField = value
            Me.RaisePropertyChanged("WaterCrafts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Criminal", IsNullable:=false)>  _
    Public Property CriminalRecords() As FcraInsCrimReportRecord()
        Get
            Return Me.criminalRecordsField
        End Get
        Set
            ' Items inside the CriminalRecords wrapper are named Criminal. An item element with
            ' any other name is not bound into this array when the XML is read.
            Me.criminalRecordsField = value
            Me.RaisePropertyChanged("CriminalRecords")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ProfessionalLicense", IsNullable:=false)>  _
    Public Property ProfessionalLicenses() As FcraInsProfessionalLicenseRecord()
        Get
            Return Me.professionalLicensesField
        End Get
        Set
            Me.professionalLicensesField = value
            Me.RaisePropertyChanged("ProfessionalLicenses")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Property", IsNullable:=false)>  _
    Public Property Properties() As FcraInsBpsReportProperty()
        Get
            Return Me.propertiesField
        End Get
        Set
            ' The item element name is Property, which differs from the wrapper name Properties.
            ' Only children named Property are bound into this array.
            Me.propertiesField = value
            Me.RaisePropertyChanged("Properties")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("LienJudgment", IsNullable:=false)>  _
    Public Property LiensJudgments() As FcraInsLienJudgmentReportRecord()
        Get
            Return Me.liensJudgmentsField
        End Get
        Set
            Me.liensJudgmentsField = value
            Me.RaisePropertyChanged("LiensJudgments")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Certification", IsNullable:=false)>  _
    Public Property FAACertifications() As FcraInsFAACertification()
        Get
            Return Me.fAACertificationsField
        End Get
        Set
            ' Items are read and written as Certification elements inside a FAACertifications
            ' wrapper. The summary class's FAACertifications member is a single InsFAASummary
            ' object, not an array.
            Me.fAACertificationsField = value
            Me.RaisePropertyChanged("FAACertifications")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Aircraft", IsNullable:=false)>  _
    Public Property Aircrafts() As FcraInsAircraftReportRecord()
        Get
            Return Me.aircraftsField
        End Get
        Set
            Me.aircraftsField = value
            Me.RaisePropertyChanged("Aircrafts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("HuntingFishingLicense", IsNullable:=false)>  _
    Public Property HuntingFishingLicenses() As FcraInsHuntFishRecord()
        Get
            Return Me.huntingFishingLicensesField
        End Get
        Set
            Me.huntingFishingLicensesField = value
            Me.RaisePropertyChanged("HuntingFishingLicenses")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("WeaponPermit", IsNullable:=false)>  _
    Public Property WeaponPermits() As FcraInsWeaponRecord()
        Get
            Return Me.weaponPermitsField
        End Get
        Set
            Me.weaponPermitsField = value
            Me.RaisePropertyChanged("WeaponPermits")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)>  _
    Public Property ConsumerStatements() As InsConsumerStatement()
        Get
            Return Me.consumerStatementsField
        End Get
        Set
            ' Consumer statements and alerts follow the same array pattern. Each entry is one
            ' ConsumerStatement or ConsumerAlert child, and a Nothing array writes no wrapper at
            ' all.
            Me.consumerStatementsField = value
            Me.RaisePropertyChanged("ConsumerStatements")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerAlert", IsNullable:=false)>  _
    Public Property ConsumerAlerts() As InsConsumerAlert()
        Get
            Return Me.consumerAlertsField
        End Get
        Set
            Me.consumerAlertsField = value
            Me.RaisePropertyChanged("ConsumerAlerts")
        End Set
    End Property
    
    ''' <summary>
    ''' A field-like event. In VB, RaiseEvent does nothing when no handler is attached, so every
    ''' setter works on an instance nobody observes without needing a null check.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that a derived class can raise notifications for members it adds. Each call
    ''' allocates new event args and runs the handlers synchronously on the setter's thread before
    ''' the setter returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsBPSV2Summary
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The summary aggregates references to sub-summary objects and adds flat indicators and a
    ''' count. Each reference member stays Nothing until assigned, and XmlSerializer omits Nothing
    ''' reference members from its output.
    ''' </summary>
    Private propertyDataField As InsPropertySummary

    Private liensAndJudgementsField As InsFilingsSummary

    Private bankruptcyField As InsBankruptcySummary

    ''' <summary>
    ''' Dim at class level in VB declares a Private field, so this field and the next one have the
    ''' same access as their neighbours.
    ''' </summary>
    Dim fAACertificationsField As InsFAASummary

    Dim criminalField As InsCriminalSummary

    ''' <summary>
    ''' The indicator is held as text, exactly as received, with no conversion to Boolean.
    ''' ConcealedWeapons and HasFAAAircraftRegistration below follow the same rule.
    ''' </summary>
    Private huntingFishingIndicatorField As String

    Private professionalLicenseField As InsProfLicSummary

    ''' <summary>
    ''' XmlSerializer writes TotalWatercrafts only while TotalWatercraftsSpecified is True. For
    ''' example, with TotalWatercrafts = 4 and the flag False, no element is emitted. When reading,
    ''' a present element sets both the value and the flag to True, while an absent one leaves 0 and
    ''' False, which separates a missing count from a real zero.
    ''' </summary>
    Private totalWatercraftsField As Integer

    Private totalWatercraftsFieldSpecified As Boolean

    Private concealedWeaponsField As String

    Private hasFAAAircraftRegistrationField As String
    
    '''<remarks/>
    Public Property PropertyData() As InsPropertySummary
        Get
            Return Me.propertyDataField
        End Get
        Set
            Me.propertyDataField = value
            Me.RaisePropertyChanged("PropertyData")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LiensAndJudgements() As InsFilingsSummary
        Get
            Return Me.liensAndJudgementsField
        End Get
        Set
            Me.liensAndJudgementsField = value
            Me.RaisePropertyChanged("LiensAndJudgements")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Bankruptcy() As InsBankruptcySummary
        Get
            Return Me.bankruptcyField
        End Get
        Set
            Me.bankruptcyField = value
            Me.RaisePropertyChanged("Bankruptcy")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FAACertifications() As InsFAASummary
        Get
            Return Me.fAACertificationsField
        End Get
        Set
            Me.fAACertificationsField = value
            Me.RaisePropertyChanged("FAACertifications")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Criminal() As InsCriminalSummary
        Get
            Return Me.criminalField
        End Get
        Set
            Me.criminalField = value
            Me.RaisePropertyChanged("Criminal")
        End Set
    End Property
    
    '''<remarks/>
    Public Property HuntingFishingIndicator() As String
        Get
            Return Me.huntingFishingIndicatorField
        End Get
        Set
            Me.huntingFishingIndicatorField = value
            Me.RaisePropertyChanged("HuntingFishingIndicator")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ProfessionalLicense() As InsProfLicSummary
        Get
            Return Me.professionalLicenseField
        End Get
        Set
            Me.professionalLicenseField = value
            Me.RaisePropertyChanged("ProfessionalLicense")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalWatercrafts() As Integer
        Get
            Return Me.totalWatercraftsField
        End Get
        Set
            ' Setting the count does not set TotalWatercraftsSpecified. Code building an instance
            ' must set both, or the count is left out of the serialized XML.
            Me.totalWatercraftsField = value
            Me.RaisePropertyChanged("TotalWatercrafts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalWatercraftsSpecified() As Boolean
        Get
            Return Me.totalWatercraftsFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps the flag itself out of the XML, and XmlSerializer still pairs it
            ' with TotalWatercrafts by the Name-plus-Specified naming convention. Renaming either
            ' property breaks that pairing.
            Me.totalWatercraftsFieldSpecified = value
            Me.RaisePropertyChanged("TotalWatercraftsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ConcealedWeapons() As String
        Get
            Return Me.concealedWeaponsField
        End Get
        Set
            Me.concealedWeaponsField = value
            Me.RaisePropertyChanged("ConcealedWeapons")
        End Set
    End Property
    
    '''<remarks/>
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
        ' Same notification pattern as the report class: handlers run inline, and the name passed
        ' in must equal the property's name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsPropertySummary
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The property summary holds a count plus two totals. The totals are strings, so their text,
    ''' including any formatting, is carried without numeric parsing or rounding.
    ''' </summary>
    Private countField As Integer

    ''' <summary>
    ''' Governs whether Count is written, under the same Specified rule as TotalWatercrafts. A Count
    ''' of 7 with this flag False serializes no Count element.
    ''' </summary>
    Private countFieldSpecified As Boolean
    Private assessedTotalValueField As String
    Private marketTotalValueField As String

    '''<remarks/>
    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set
            ' Raises only Count's notification. CountSpecified keeps its current value, so a
            ' listener watching both sees just one change.
            Me.countField = value
            Me.RaisePropertyChanged("Count")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CountSpecified() As Boolean
        Get
            Return Me.countFieldSpecified
        End Get
        Set
            Me.countFieldSpecified = value
            Me.RaisePropertyChanged("CountSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property AssessedTotalValue() As String
        Get
            Return Me.assessedTotalValueField
        End Get
        Set
            Me.assessedTotalValueField = value
            Me.RaisePropertyChanged("AssessedTotalValue")
        End Set
    End Property

    '''<remarks/>
    Public Property MarketTotalValue() As String
        Get
            Return Me.marketTotalValueField
        End Get
        Set
            Me.marketTotalValueField = value
            Me.RaisePropertyChanged("MarketTotalValue")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Each class declares its own event and raiser, because none of them shares a base class
        ' other than Object.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsFilingsSummary
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The filings summary holds a count, two dates, a type, an amount and a satisfied date. The
    ''' Date members have no Specified companion, so XmlSerializer always writes them, and an unset
    ''' date is written as Date.MinValue, 0001-01-01T00:00:00.
    ''' </summary>
    Private countField As Integer
    
    Private countFieldSpecified As Boolean
    
    ''' <summary>
    ''' An absent OriginalFilingDate element leaves this field at Date.MinValue after reading,
    ''' because Date is a value type with no Nothing state.
    ''' </summary>
    Private originalFilingDateField As Date
    
    Private filingTypeField As String
    
    Private releaseDateField As Date
    
    ''' <summary>
    ''' The amount is kept as text and is never converted to a number here, so the XML text is
    ''' stored unchanged.
    ''' </summary>
    Private lienAmountField As String

    ''' <summary>
    ''' In VB, DateTime and Date name the same type, so this member serializes exactly like the
    ''' other date members.
    ''' </summary>
    Private judgementSatisfiedDateField As DateTime
    
    '''<remarks/>
    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
            Me.RaisePropertyChanged("Count")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountSpecified() As Boolean
        Get
            Return Me.countFieldSpecified
        End Get
        Set
            Me.countFieldSpecified = value
            Me.RaisePropertyChanged("CountSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property OriginalFilingDate() As Date
        Get
            Return Me.originalFilingDateField
        End Get
        Set
            ' The value's Kind is stored as given. XmlSerializer writes it in xs:dateTime form, so
            ' a Local or Utc value carries an offset or a Z suffix in the output, while an
            ' Unspecified value carries neither.
            Me.originalFilingDateField = value
            Me.RaisePropertyChanged("OriginalFilingDate")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FilingType() As String
        Get
            Return Me.filingTypeField
        End Get
        Set
            Me.filingTypeField = value
            Me.RaisePropertyChanged("FilingType")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReleaseDate() As Date
        Get
            Return Me.releaseDateField
        End Get
        Set
            Me.releaseDateField = value
            Me.RaisePropertyChanged("ReleaseDate")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LienAmount() As String
        Get
            Return Me.lienAmountField
        End Get
        Set
            Me.lienAmountField = value
            Me.RaisePropertyChanged("LienAmount")
        End Set
    End Property

    '''<remarks/>
    Public Property JudgementSatisfiedDate() As DateTime
        Get
            Return Me.judgementSatisfiedDateField
        End Get
        Set
            Me.judgementSatisfiedDateField = value
            ' Like every setter here, it notifies after storing, even when the new date equals the
            ' old one.
            Me.RaisePropertyChanged("JudgementSatisfiedDate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Allocates one event-args object per change and does not batch notifications, so setting
        ' five properties raises five separate events.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsBankruptcySummary
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The bankruptcy summary mirrors the filings summary's count, date and type pattern, with a
    ''' discharge date and liabilities text in place of release date and lien amount.
    ''' </summary>
    Private countField As Integer
    
    Private countFieldSpecified As Boolean
    
    Private originalFilingDateField As Date
    
    Private filingTypeField As String
    
    ''' <summary>
    ''' With no Specified flag, DischargeDate is always written. Reading XML without it leaves
    ''' Date.MinValue, the value callers compare against to detect an absent date.
    ''' </summary>
    Private dischargeDateField As Date
    
    ''' <summary>
    ''' Liabilities is held as a string, so its text passes through unchanged.
    ''' </summary>
    Private liabilitiesField As String
    
    '''<remarks/>
    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
            Me.RaisePropertyChanged("Count")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountSpecified() As Boolean
        Get
            Return Me.countFieldSpecified
        End Get
        Set
            ' Set to True by XmlSerializer when a Count element is read. Code creating instances
            ' must set it explicitly for Count to appear in output.
            Me.countFieldSpecified = value
            Me.RaisePropertyChanged("CountSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property OriginalFilingDate() As Date
        Get
            Return Me.originalFilingDateField
        End Get
        Set
            Me.originalFilingDateField = value
            Me.RaisePropertyChanged("OriginalFilingDate")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FilingType() As String
        Get
            Return Me.filingTypeField
        End Get
        Set
            Me.filingTypeField = value
            Me.RaisePropertyChanged("FilingType")
        End Set
    End Property
    
    '''<remarks/>
    Public Property DischargeDate() As Date
        Get
            Return Me.dischargeDateField
        End Get
        Set
            Me.dischargeDateField = value
            Me.RaisePropertyChanged("DischargeDate")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Liabilities() As String
        Get
            Return Me.liabilitiesField
        End Get
        Set
            Me.liabilitiesField = value
            Me.RaisePropertyChanged("Liabilities")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Handlers receive this instance as sender and can read any property, because every setter
        ' has already stored its value before the event is raised.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsFAASummary
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The FAA summary holds a count, two text fields and an expiration date, and it is used as the
    ''' single FAACertifications member of InsBPSV2Summary.
    ''' </summary>
    Private countField As Integer
    
    Private countFieldSpecified As Boolean
    
    ''' <summary>
    ''' Type and Level are carried as raw text, and their element names equal the property names
    ''' because no XML attributes rename them.
    ''' </summary>
    Private typeField As String
    
    Private levelField As String
    
    ''' <summary>
    ''' Always serialized. An expiration date never set is written as Date.MinValue, and an absent
    ''' element reads back as that same value.
    ''' </summary>
    Private expirationDateField As Date
    
    '''<remarks/>
    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
            Me.RaisePropertyChanged("Count")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountSpecified() As Boolean
        Get
            Return Me.countFieldSpecified
        End Get
        Set
            ' Only this flag decides whether Count appears in output; a nonzero Count alone is not
            ' enough.
            Me.countFieldSpecified = value
            Me.RaisePropertyChanged("CountSpecified")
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
    Public Property Level() As String
        Get
            Return Me.levelField
        End Get
        Set
            Me.levelField = value
            Me.RaisePropertyChanged("Level")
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises the event synchronously; an exception thrown by a handler propagates out through
        ' the setter that triggered it.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
