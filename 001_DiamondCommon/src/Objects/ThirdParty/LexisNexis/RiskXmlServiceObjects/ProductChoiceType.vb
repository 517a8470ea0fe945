' Defines data classes that XmlSerializer maps to and from XML in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. They hold report option settings, a set
' of per-product inquiry lists, and the search data of one property inquiry. Each class keeps its
' values in private fields behind public properties. Every setter first stores the new value and
' then raises PropertyChanged with that property's own name, so a listener reading the property
' inside its handler already sees the new value. ProductChoiceType holds one array of inquiry
' objects per product. InquiryClueProperty is the item type of two of those arrays and nests a
' CluePropertySearchBy, which carries an array of subject identifications.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' XmlType places this type's content in the rule plan namespace, so its child elements are read
''' and written under that namespace URI. DebuggerStepThrough makes the debugger step over these
''' accessors instead of stopping in them. Serializable also allows formatter-based serialization of
''' the private fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class AddressFinderOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backs ReportCode. The property has no XML attribute, so XmlSerializer writes it as a child
    ''' element named ReportCode, and a Nothing value leaves that element out of the output.
    ''' </summary>
    Private reportCodeField As String
    
    ''' <summary>
    ''' Backs ReportType, written as an element the same way as ReportCode.
    ''' </summary>
    Private reportTypeField As String
    
    ''' <summary>
    ''' Backs ReportUsage, also written as an element and omitted when Nothing.
    ''' </summary>
    Private reportUsageField As String
    
    ''' <summary>
    ''' Unlike the three report fields, this value is written as an XML attribute on the element
    ''' rather than as a child element.
    ''' </summary>
    Private addressFinderOptionIdField As String
    
    ''' <summary>
    ''' Every property in these classes follows the same pattern: store, then notify. There is no
    ''' equality check, so assigning the value already held still raises PropertyChanged.
    ''' </summary>
    Public Property ReportCode() As String
        Get
            Return Me.reportCodeField
        End Get
        Set
            Me.reportCodeField = value
            ' The string passed must match the property name exactly, because binding listeners
            ' look the property up by this name. A different spelling would leave bound views
            ' showing the old value.
            Me.RaisePropertyChanged("ReportCode")
        End Set
    End Property
    
    Public Property ReportType() As String
        Get
            Return Me.reportTypeField
        End Get
        Set
            Me.reportTypeField = value
            Me.RaisePropertyChanged("ReportType")
        End Set
    End Property
    
    Public Property ReportUsage() As String
        Get
            Return Me.reportUsageField
        End Get
        Set
            Me.reportUsageField = value
            Me.RaisePropertyChanged("ReportUsage")
        End Set
    End Property
    
    ''' <summary>
    ''' No name is given in the attribute, so the attribute name comes from the property name as
    ''' spelled, lowercase first letter included: addressFinderOptionId.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property addressFinderOptionId() As String
        Get
            Return Me.addressFinderOptionIdField
        End Get
        Set
            Me.addressFinderOptionIdField = value
            ' The event carries the same lowercase spelling as the property, which keeps
            ' name-based listeners matched to it.
            Me.RaisePropertyChanged("addressFinderOptionId")
        End Set
    End Property
    
    ''' <summary>
    ''' Event required by INotifyPropertyChanged. When no handler is attached, RaiseEvent does
    ''' nothing, so setters work with or without subscribers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so a derived class can raise change notices for its own properties. It passes Me
    ''' as the sender, so one handler attached to many instances can tell them apart.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same shape as AddressFinderOptions: three report elements plus an id attribute. Only the id's
''' name and its schema data type differ.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class RooftopOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backs ReportCode, written as a child element and left out when Nothing.
    ''' </summary>
    Private reportCodeField As String
    
    Private reportTypeField As String
    
    Private reportUsageField As String
    
    ''' <summary>
    ''' Backs RTPOptionId, which is written as an attribute rather than an element.
    ''' </summary>
    Private rTPOptionIdField As String
    
    Public Property ReportCode() As String
        Get
            Return Me.reportCodeField
        End Get
        Set
            Me.reportCodeField = value
            Me.RaisePropertyChanged("ReportCode")
        End Set
    End Property
    
    Public Property ReportType() As String
        Get
            Return Me.reportTypeField
        End Get
        Set
            Me.reportTypeField = value
            Me.RaisePropertyChanged("ReportType")
        End Set
    End Property
    
    Public Property ReportUsage() As String
        Get
            Return Me.reportUsageField
        End Get
        Set
            Me.reportUsageField = value
            Me.RaisePropertyChanged("ReportUsage")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType ID maps this attribute to the XML Schema ID type. Under that standard, a value must
    ''' be a name (no spaces, not starting with a digit) and unique across the whole document. For
    ''' example, two RooftopOptions in one document both using "r1" would break the rule, while "r1"
    ''' and "r2" keep it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property RTPOptionId() As String
        Get
            Return Me.rTPOptionIdField
        End Get
        Set
            Me.rTPOptionIdField = value
            ' The name matches the property's spelling, including the upper-case RTP prefix, not
            ' the field's lower-case first letter.
            Me.RaisePropertyChanged("RTPOptionId")
        End Set
    End Property
    
    ''' <summary>
    ''' Same INotifyPropertyChanged event as in the other classes, raised only through
    ''' RaisePropertyChanged below.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Builds a fresh PropertyChangedEventArgs for each call and sends it with Me as the sender.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Each public array property below becomes a wrapper element named after the property. The wrapper
''' holds one child per array item, named as given in its XmlArrayItem attribute. For example,
''' setting MotorVehicle to a two-item array yields one MotorVehicle element containing two
''' InquiryMotorVehicle elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ProductChoiceType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' CluesAuto and CLUEAuto hold the same item type in separate fields and produce separately
    ''' named wrappers. Setting one leaves the other unchanged, and nothing here copies between
    ''' them.
    ''' </summary>
    Private cluesAutoField() As InquiryClueAuto
    
    Private cLUEAutoField() As InquiryClueAuto
    
    Private motorVehicleField() As InquiryMotorVehicle
    
    ''' <summary>
    ''' The item type is spelled InquiryCommericalCredit, and that exact spelling is also the item
    ''' element name written inside the CommercialCredit wrapper.
    ''' </summary>
    Private commercialCreditField() As InquiryCommericalCredit
    
    ''' <summary>
    ''' CluesProperty and CLUEProperty both list InquiryClueProperty items but are stored and
    ''' serialized independently, like the two auto lists above.
    ''' </summary>
    Private cluesPropertyField() As InquiryClueProperty
    
    Private cLUEPropertyField() As InquiryClueProperty
    
    Private nationalCreditFileField() As InquiryNationalCreditFile
    
    Private lenderInsuranceVerificationField() As InquiryLenderInsuranceVerification
    
    Private clueCommercialField() As InquiryClueCommercial
    
    Private instantIDField() As InquiryInstantID
    
    Private vehicleIdentificationField() As InquiryVehicleIdentification
    
    Private physiciansInfoField() As InquiryPhysiciansInfo
    
    Private claimsDataFillField() As InquiryClaimsDataFill
    
    Private lifeEIRField() As InquiryLifeEIR
    
    Private foreclosureVacancyField() As InquiryForeclosureVacancy
    
    Private propertyDataInfoField() As InquiryPropertyDataInfo
    
    Private optionalProductsField() As InquiryOptionalProducts
    
    Private buildingPermitField() As InquiryBuildingPermit
    
    Private clueInstantIDField() As InquiryClueInstantID
    
    Private commercialDataPrefillField() As InquiryCommercialDataPrefill
    
    Private policeOrderField() As InquiryPoliceOrder
    
    Private leadOptimizerField() As InquiryLeadOptimizer
    
    Private insurViewField() As InquiryInsurView
    
    Private locationRiskFactorsField() As InquiryLocationRiskFactors
    
    Private autoDataPrefillField() As InquiryAutoDataPrefill
    
    ''' <summary>
    ''' Here the wrapper name and the item name do not share a stem: BusinessOwnerAttract wraps
    ''' InquiryOwner elements.
    ''' </summary>
    Private businessOwnerAttractField() As InquiryOwner
    
    ''' <summary>
    ''' CommercialDriverAttract likewise wraps InquiryDriver elements, so the item name cannot be
    ''' inferred from the property name.
    ''' </summary>
    Private commercialDriverAttractField() As InquiryDriver
    
    Private tobaccoField() As InquiryTobacco
    
    Private vehicleHistoryField() As InquiryVehicleHistory
    
    Private vehicleBuildField() As InquiryVehicleBuild
    
    Private iDCompassField() As InquiryIDCompass
    
    Private carrierDiscoveryField() As InquiryCarrierDiscovery
    
    Private autoCheckField() As InquiryAutoCheck
    
    Private vINsightsField() As InquiryVINsights
    
    Private lifeRiskAttibField() As InquiryLifeRiskAttib
    
    Private telematicsOnDemandField() As InquiryTelematicsOnDemand
    
    Private insurancePaymentHistoryField() As InquiryInsurancePaymentHistory
    
    Private textForQuoteField() As InquiryTextForQuote
    
    Private currentCarrierField() As InquiryCurrentCarrier
    
    ''' <summary>
    ''' The AddressFinder list holds InquiryAddressFinder items. No field here links it to the
    ''' AddressFinderOptions class above.
    ''' </summary>
    Private addressFinderField() As InquiryAddressFinder
    
    Private rooftopField() As InquiryRooftop
    
    ''' <summary>
    ''' With IsNullable false, a Nothing entry inside the array is skipped when writing rather than
    ''' emitted as a nil element. A Nothing array omits the CluesAuto wrapper entirely, while an
    ''' empty array writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueAuto", IsNullable:=false)>  _
    Public Property CluesAuto() As InquiryClueAuto()
        Get
            ' Returns the stored array reference itself. A caller that changes its elements
            ' changes this object's data without PropertyChanged being raised.
            Return Me.cluesAutoField
        End Get
        Set
            ' Stores the caller's array reference, not a copy, so later edits the caller makes to
            ' that array show up here and in the next serialization.
            Me.cluesAutoField = value
            Me.RaisePropertyChanged("CluesAuto")
        End Set
    End Property
    
    ''' <summary>
    ''' The item element name matches CluesAuto's, so when reading, only the wrapper name (CLUEAuto
    ''' versus CluesAuto) decides which field receives the items.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueAuto", IsNullable:=false)>  _
    Public Property CLUEAuto() As InquiryClueAuto()
        Get
            Return Me.cLUEAutoField
        End Get
        Set
            Me.cLUEAutoField = value
            Me.RaisePropertyChanged("CLUEAuto")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryMotorVehicle", IsNullable:=false)>  _
    Public Property MotorVehicle() As InquiryMotorVehicle()
        Get
            Return Me.motorVehicleField
        End Get
        Set
            Me.motorVehicleField = value
            Me.RaisePropertyChanged("MotorVehicle")
        End Set
    End Property
    
    ''' <summary>
    ''' Same wrapper-and-item pattern: for example, a one-item array writes CommercialCredit
    ''' containing a single InquiryCommericalCredit.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryCommericalCredit", IsNullable:=false)>  _
    Public Property CommercialCredit() As InquiryCommericalCredit()
        Get
            Return Me.commercialCreditField
        End Get
        Set
            Me.commercialCreditField = value
            Me.RaisePropertyChanged("CommercialCredit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueProperty", IsNullable:=false)>  _
    Public Property CluesProperty() As InquiryClueProperty()
        Get
            Return Me.cluesPropertyField
        End Get
        Set
            Me.cluesPropertyField = value
            Me.RaisePropertyChanged("CluesProperty")
        End Set
    End Property
    
    ''' <summary>
    ''' The item name matches CluesProperty's, so only the wrapper element name decides which of the
    ''' two fields is filled on reading.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueProperty", IsNullable:=false)>  _
    Public Property CLUEProperty() As InquiryClueProperty()
        Get
            Return Me.cLUEPropertyField
        End Get
        Set
            Me.cLUEPropertyField = value
            Me.RaisePropertyChanged("CLUEProperty")
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing entries inside NationalCreditFile are dropped on writing, so reading the output back
    ''' can return a shorter array than was serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryNationalCreditFile", IsNullable:=false)>  _
    Public Property NationalCreditFile() As InquiryNationalCreditFile()
        Get
            Return Me.nationalCreditFileField
        End Get
        Set
            Me.nationalCreditFileField = value
            Me.RaisePropertyChanged("NationalCreditFile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryLenderInsuranceVerification", IsNullable:=false)>  _
    Public Property LenderInsuranceVerification() As InquiryLenderInsuranceVerification()
        Get
            Return Me.lenderInsuranceVerificationField
        End Get
        Set
            Me.lenderInsuranceVerificationField = value
            Me.RaisePropertyChanged("LenderInsuranceVerification")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueCommercial", IsNullable:=false)>  _
    Public Property ClueCommercial() As InquiryClueCommercial()
        Get
            Return Me.clueCommercialField
        End Get
        Set
            Me.clueCommercialField = value
            Me.RaisePropertyChanged("ClueCommercial")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryInstantID", IsNullable:=false)>  _
    Public Property InstantID() As InquiryInstantID()
        Get
            Return Me.instantIDField
        End Get
        Set
            Me.instantIDField = value
            Me.RaisePropertyChanged("InstantID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryVehicleIdentification", IsNullable:=false)>  _
    Public Property VehicleIdentification() As InquiryVehicleIdentification()
        Get
            Return Me.vehicleIdentificationField
        End Get
        Set
            Me.vehicleIdentificationField = value
            Me.RaisePropertyChanged("VehicleIdentification")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryPhysiciansInfo", IsNullable:=false)>  _
    Public Property PhysiciansInfo() As InquiryPhysiciansInfo()
        Get
            Return Me.physiciansInfoField
        End Get
        Set
            Me.physiciansInfoField = value
            Me.RaisePropertyChanged("PhysiciansInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClaimsDataFill", IsNullable:=false)>  _
    Public Property ClaimsDataFill() As InquiryClaimsDataFill()
        Get
            Return Me.claimsDataFillField
        End Get
        Set
            Me.claimsDataFillField = value
            Me.RaisePropertyChanged("ClaimsDataFill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryLifeEIR", IsNullable:=false)>  _
    Public Property LifeEIR() As InquiryLifeEIR()
        Get
            Return Me.lifeEIRField
        End Get
        Set
            Me.lifeEIRField = value
            Me.RaisePropertyChanged("LifeEIR")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryForeclosureVacancy", IsNullable:=false)>  _
    Public Property ForeclosureVacancy() As InquiryForeclosureVacancy()
        Get
            Return Me.foreclosureVacancyField
        End Get
        Set
            Me.foreclosureVacancyField = value
            Me.RaisePropertyChanged("ForeclosureVacancy")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryPropertyDataInfo", IsNullable:=false)>  _
    Public Property PropertyDataInfo() As InquiryPropertyDataInfo()
        Get
            Return Me.propertyDataInfoField
        End Get
        Set
            Me.propertyDataInfoField = value
            Me.RaisePropertyChanged("PropertyDataInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryOptionalProducts", IsNullable:=false)>  _
    Public Property OptionalProducts() As InquiryOptionalProducts()
        Get
            Return Me.optionalProductsField
        End Get
        Set
            Me.optionalProductsField = value
            Me.RaisePropertyChanged("OptionalProducts")
        End Set
    End Property
    
    ''' <summary>
    ''' As with every list here, replacing the array raises PropertyChanged, but adding to or
    ''' editing the current array's elements does not.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryBuildingPermit", IsNullable:=false)>  _
    Public Property BuildingPermit() As InquiryBuildingPermit()
        Get
            Return Me.buildingPermitField
        End Get
        Set
            Me.buildingPermitField = value
            Me.RaisePropertyChanged("BuildingPermit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryClueInstantID", IsNullable:=false)>  _
    Public Property ClueInstantID() As InquiryClueInstantID()
        Get
            Return Me.clueInstantIDField
        End Get
        Set
            Me.clueInstantIDField = value
            Me.RaisePropertyChanged("ClueInstantID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryCommercialDataPrefill", IsNullable:=false)>  _
    Public Property CommercialDataPrefill() As InquiryCommercialDataPrefill()
        Get
            Return Me.commercialDataPrefillField
        End Get
        Set
            Me.commercialDataPrefillField = value
            Me.RaisePropertyChanged("CommercialDataPrefill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryPoliceOrder", IsNullable:=false)>  _
    Public Property PoliceOrder() As InquiryPoliceOrder()
        Get
            Return Me.policeOrderField
        End Get
        Set
            Me.policeOrderField = value
            Me.RaisePropertyChanged("PoliceOrder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryLeadOptimizer", IsNullable:=false)>  _
    Public Property LeadOptimizer() As InquiryLeadOptimizer()
        Get
            Return Me.leadOptimizerField
        End Get
        Set
            Me.leadOptimizerField = value
            Me.RaisePropertyChanged("LeadOptimizer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryInsurView", IsNullable:=false)>  _
    Public Property InsurView() As InquiryInsurView()
        Get
            Return Me.insurViewField
        End Get
        Set
            Me.insurViewField = value
            Me.RaisePropertyChanged("InsurView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryLocationRiskFactors", IsNullable:=false)>  _
    Public Property LocationRiskFactors() As InquiryLocationRiskFactors()
        Get
            Return Me.locationRiskFactorsField
        End Get
        Set
            Me.locationRiskFactorsField = value
            Me.RaisePropertyChanged("LocationRiskFactors")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryAutoDataPrefill", IsNullable:=false)>  _
    Public Property AutoDataPrefill() As InquiryAutoDataPrefill()
        Get
            Return Me.autoDataPrefillField
        End Get
        Set
            Me.autoDataPrefillField = value
            Me.RaisePropertyChanged("AutoDataPrefill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryOwner", IsNullable:=false)>  _
    Public Property BusinessOwnerAttract() As InquiryOwner()
        Get
            Return Me.businessOwnerAttractField
        End Get
        Set
            Me.businessOwnerAttractField = value
            Me.RaisePropertyChanged("BusinessOwnerAttract")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryDriver", IsNullable:=false)>  _
    Public Property CommercialDriverAttract() As InquiryDriver()
        Get
            Return Me.commercialDriverAttractField
        End Get
        Set
            Me.commercialDriverAttractField = value
            Me.RaisePropertyChanged("CommercialDriverAttract")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryTobacco", IsNullable:=false)>  _
    Public Property Tobacco() As InquiryTobacco()
        Get
            Return Me.tobaccoField
        End Get
        Set
            Me.tobaccoField = value
            Me.RaisePropertyChanged("Tobacco")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryVehicleHistory", IsNullable:=false)>  _
    Public Property VehicleHistory() As InquiryVehicleHistory()
        Get
            Return Me.vehicleHistoryField
        End Get
        Set
            Me.vehicleHistoryField = value
            Me.RaisePropertyChanged("VehicleHistory")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryVehicleBuild", IsNullable:=false)>  _
    Public Property VehicleBuild() As InquiryVehicleBuild()
        Get
            Return Me.vehicleBuildField
        End Get
        Set
            Me.vehicleBuildField = value
            Me.RaisePropertyChanged("VehicleBuild")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryIDCompass", IsNullable:=false)>  _
    Public Property IDCompass() As InquiryIDCompass()
        Get
            Return Me.iDCompassField
        End Get
        Set
            Me.iDCompassField = value
            Me.RaisePropertyChanged("IDCompass")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryCarrierDiscovery", IsNullable:=false)>  _
    Public Property CarrierDiscovery() As InquiryCarrierDiscovery()
        Get
            Return Me.carrierDiscoveryField
        End Get
        Set
            Me.carrierDiscoveryField = value
            Me.RaisePropertyChanged("CarrierDiscovery")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryAutoCheck", IsNullable:=false)>  _
    Public Property AutoCheck() As InquiryAutoCheck()
        Get
            Return Me.autoCheckField
        End Get
        Set
            Me.autoCheckField = value
            Me.RaisePropertyChanged("AutoCheck")
        End Set
    End Property
    
    ''' <summary>
    ''' The VINsights wrapper holds InquiryVINsights items, with names used exactly as spelled.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryVINsights", IsNullable:=false)>  _
    Public Property VINsights() As InquiryVINsights()
        Get
            Return Me.vINsightsField
        End Get
        Set
            Me.vINsightsField = value
            Me.RaisePropertyChanged("VINsights")
        End Set
    End Property
    
    ''' <summary>
    ''' LifeRiskAttib and its item type InquiryLifeRiskAttib are spelled this way in both the
    ''' property and the XML names, so the XML must use that spelling to match.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryLifeRiskAttib", IsNullable:=false)>  _
    Public Property LifeRiskAttib() As InquiryLifeRiskAttib()
        Get
            Return Me.lifeRiskAttibField
        End Get
        Set
            Me.lifeRiskAttibField = value
            Me.RaisePropertyChanged("LifeRiskAttib")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryTelematicsOnDemand", IsNullable:=false)>  _
    Public Property TelematicsOnDemand() As InquiryTelematicsOnDemand()
        Get
            Return Me.telematicsOnDemandField
        End Get
        Set
            Me.telematicsOnDemandField = value
            Me.RaisePropertyChanged("TelematicsOnDemand")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryInsurancePaymentHistory", IsNullable:=false)>  _
    Public Property InsurancePaymentHistory() As InquiryInsurancePaymentHistory()
        Get
            Return Me.insurancePaymentHistoryField
        End Get
        Set
            Me.insurancePaymentHistoryField = value
            Me.RaisePropertyChanged("InsurancePaymentHistory")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryTextForQuote", IsNullable:=false)>  _
    Public Property TextForQuote() As InquiryTextForQuote()
        Get
            Return Me.textForQuoteField
        End Get
        Set
            Me.textForQuoteField = value
            Me.RaisePropertyChanged("TextForQuote")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryCurrentCarrier", IsNullable:=false)>  _
    Public Property CurrentCarrier() As InquiryCurrentCarrier()
        Get
            Return Me.currentCarrierField
        End Get
        Set
            Me.currentCarrierField = value
            Me.RaisePropertyChanged("CurrentCarrier")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as AddressFinder containing InquiryAddressFinder elements. It is left out when
    ''' Nothing and written empty when the array has zero items.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryAddressFinder", IsNullable:=false)>  _
    Public Property AddressFinder() As InquiryAddressFinder()
        Get
            Return Me.addressFinderField
        End Get
        Set
            Me.addressFinderField = value
            Me.RaisePropertyChanged("AddressFinder")
        End Set
    End Property
    
    ''' <summary>
    ''' The Rooftop list holds InquiryRooftop items. RooftopOptions above is a separate class with
    ''' no field linking it to this list.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InquiryRooftop", IsNullable:=false)>  _
    Public Property Rooftop() As InquiryRooftop()
        Get
            Return Me.rooftopField
        End Get
        Set
            Me.rooftopField = value
            Me.RaisePropertyChanged("Rooftop")
        End Set
    End Property
    
    ''' <summary>
    ''' A single event serves all the list properties, so a handler tells them apart by
    ''' PropertyName, for example "Rooftop" versus "AddressFinder".
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter above calls this after storing the new array, so a handler reading the property
    ''' sees the new reference.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' AnonymousType true means the schema describes this type inline inside its element instead of as
''' a named type. The Order values fix the child element sequence as SearchBy, Address, OptionId.
''' XmlSerializer requires Order on every element member once any one member has it, so a new
''' property here needs its own Order, such as 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryClueProperty
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the nested search block, written as a SearchBy element whose children come from
    ''' CluePropertySearchBy.
    ''' </summary>
    Private searchByField As CluePropertySearchBy
    
    ''' <summary>
    ''' Holds the address, written second.
    ''' </summary>
    Private addressField As AddressType
    
    ''' <summary>
    ''' Holds an identification used as the option id, written last.
    ''' </summary>
    Private optionIdField As IdentificationType
    
    ''' <summary>
    ''' Order 0 makes SearchBy the first child. On reading, elements must come in this order to be
    ''' matched to these members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchBy() As CluePropertySearchBy
        Get
            Return Me.searchByField
        End Get
        Set
            Me.searchByField = value
            Me.RaisePropertyChanged("SearchBy")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places Address after SearchBy and before OptionId. A Nothing address leaves the
    ''' element out without shifting the others' order values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places OptionId last. It reuses IdentificationType, the same type as the subjects
    ''' inside SearchBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OptionId() As IdentificationType
        Get
            Return Me.optionIdField
        End Get
        Set
            Me.optionIdField = value
            Me.RaisePropertyChanged("OptionId")
        End Set
    End Property
    
    ''' <summary>
    ''' Same change event pattern as the other classes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps the list of subjects searched for in one property inquiry. Its namespace is the same rule
''' plan namespace as the other types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CluePropertySearchBy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Array of subject identifications, stored by reference like the list fields in
    ''' ProductChoiceType.
    ''' </summary>
    Private subjectsField() As IdentificationType
    
    ''' <summary>
    ''' Order 0 satisfies the sequencing rule for this single member. The wrapper is Subjects and
    ''' each item is written as Subject, so two subjects give one Subjects element containing two
    ''' Subject elements. Nothing items are skipped because IsNullable is false.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
    Public Property Subjects() As IdentificationType()
        Get
            ' Returns the live array, so callers changing its elements are changing the same data
            ' the serializer will write.
            Return Me.subjectsField
        End Get
        Set
            ' Stores the array reference without copying or checking its contents. Nothing is
            ' accepted and simply omits the Subjects element on output.
            Me.subjectsField = value
            Me.RaisePropertyChanged("Subjects")
        End Set
    End Property
    
    ''' <summary>
    ''' Event required by INotifyPropertyChanged and raised only through the Protected helper.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Sends "Subjects" when the array is replaced. In-place edits to the array raise nothing, so
    ''' listeners must be told some other way if the contents change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
