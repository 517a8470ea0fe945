' Defines the XML-serializable classes for the product options of a risk service request: which
' report products to request, and the settings for each. ProductOptions holds one array per
' product. XmlSerializer writes each non-empty array as a wrapper element named after its
' property, with one child per item. ScoreOptions nests a list of ScoringModelRequested entries,
' and each of those can carry an InquiryReference with a PropertyRef. Every class keeps its values
' in private fields behind properties. Each setter assigns the field first and then raises
' PropertyChanged with the property's name, so listeners always read the new value.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Xml
Imports System.ComponentModel
Imports System
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' The XmlType attribute places this type in the rule-plan XML namespace, so XmlSerializer
''' qualifies its elements there. DebuggerStepThrough makes the debugger step over the trivial
''' accessors. Each product is a separate array, and a product left as Nothing is absent from the
''' serialized request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ProductOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each backing field holds the array reference the caller assigned, not a copy. Changing an
    ''' element inside that array later raises no PropertyChanged; only assigning a whole new array
    ''' does.
    ''' </summary>
    Private insuranceScoreField() As ScoreOptions
    
    Private vehicleIdentificationField() As VehicleIdentificationOptions
    
    ''' <summary>
    ''' The wire name comes from the property, MotorVehicleReport, not from the item type
    ''' InsMVROptions. Renaming a property in this class therefore changes the XML the service
    ''' receives.
    ''' </summary>
    Private motorVehicleReportField() As InsMVROptions
    
    Private lenderInsuranceVerificationReportField() As LenderInsuranceVerificationOptions
    
    Private nationalCreditFileReportField() As NationalCreditFileOptions
    
    Private clueAutoField() As ClueAutoOptions
    
    Private cluePropertyField() As CluePropertyOptions
    
    Private dataPrefillForMobileField() As DataPrefillForMobileOptions
    
    Private commercialCreditField() As CommercialCreditOptions
    
    Private carrierDiscoveryField() As CarrierDiscoveryOptions
    
    Private clueCommercialField() As ClueCommercialOptions
    
    Private instantIDField() As InstantIDOptions
    
    Private physiciansInfoField() As PhysiciansInfoOptions
    
    Private claimsDataFillField() As ClaimsDataFillOptions
    
    Private lifeEIRField() As LifeEIROptions
    
    Private foreclosureVacanyField() As ForeclosureVacancyOptions
    
    Private propertyDataInfoField() As PropertyDataInfoOptions
    
    Private optionalProductsField() As OptionalProductsOptions
    
    Private buildingPermitField() As BuildingPermitOptions
    
    Private clueInstantIDField() As ClueInstantIDOptions
    
    Private commercialDataPrefillField() As CommercialDataPrefillOptions
    
    Private policeOrderField() As PoliceOrderOptions
    
    Private leadOptimizerField() As LeadOptimizerOptions
    
    Private locationRiskFactorsField() As LocationRiskFactorsOptions
    
    Private insurViewField() As InsurViewOptions
    
    Private autoDataPrefillField() As AutoDataPrefillOptions
    
    Private businessOwnerAttractField() As BusinessOwnerAttractOptions
    
    Private commercialDriverAttractField() As CommercialDriverAttractOptions
    
    Private tobaccoField() As TobaccoOptions
    
    Private vehicleHistoryField() As VehicleHistoryOptions
    
    Private vehicleBuildField() As VehicleBuildOptions
    
    ''' <summary>
    ''' Field names are the property names with a lowered first letter, such as iDCompassField and
    ''' vINsightsField. Only the property names affect the XML.
    ''' </summary>
    Private iDCompassField() As IDCompassOptions
    
    Private autoCheckField() As AutoCheckOptions
    
    Private vINsightsField() As VINsightsOptions
    
    Private telematicsOnDemandField() As TelematicsOnDemandOptions
    
    Private insurancePaymentHistoryField() As InsurancePaymentHistoryOptions
    
    Private textForQuoteField() As TextForQuoteOptions
    
    Private currentCarrierField() As CurrentCarrierOptions
    
    Private addressFinderField() As AddressFinderOptions
    
    Private rooftopField() As RooftopOptions
    
    ''' <summary>
    ''' The serializer writes this array as an InsuranceScore wrapper with one Options child per
    ''' item. Because IsNullable is false, a Nothing entry produces no child instead of an xsi:nil
    ''' element. For example, assigning {a, b} gives two Options children, and assigning {a,
    ''' Nothing} gives one. A Nothing array omits the wrapper, but an empty array writes an empty
    ''' wrapper, so the two differ on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property InsuranceScore() As ScoreOptions()
        Get
            Return Me.insuranceScoreField
        End Get
        Set
            Me.insuranceScoreField = value
            ' Fires after the field is updated, and on every assignment, even when the same array
            ' is assigned again. The string must match the property name exactly, or binding
            ' listeners will not refresh this property.
            Me.RaisePropertyChanged("InsuranceScore")
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same wrapper-plus-Options layout. Every array in ProductOptions uses the item name
    ''' Options, so only the wrapper element name tells the products apart in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property VehicleIdentification() As VehicleIdentificationOptions()
        Get
            Return Me.vehicleIdentificationField
        End Get
        Set
            Me.vehicleIdentificationField = value
            Me.RaisePropertyChanged("VehicleIdentification")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property MotorVehicleReport() As InsMVROptions()
        Get
            Return Me.motorVehicleReportField
        End Get
        Set
            Me.motorVehicleReportField = value
            Me.RaisePropertyChanged("MotorVehicleReport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property LenderInsuranceVerificationReport() As LenderInsuranceVerificationOptions()
        Get
            Return Me.lenderInsuranceVerificationReportField
        End Get
        Set
            Me.lenderInsuranceVerificationReportField = value
            Me.RaisePropertyChanged("LenderInsuranceVerificationReport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property NationalCreditFileReport() As NationalCreditFileOptions()
        Get
            Return Me.nationalCreditFileReportField
        End Get
        Set
            Me.nationalCreditFileReportField = value
            Me.RaisePropertyChanged("NationalCreditFileReport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ClueAuto() As ClueAutoOptions()
        Get
            Return Me.clueAutoField
        End Get
        Set
            Me.clueAutoField = value
            Me.RaisePropertyChanged("ClueAuto")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ClueProperty() As CluePropertyOptions()
        Get
            Return Me.cluePropertyField
        End Get
        Set
            Me.cluePropertyField = value
            Me.RaisePropertyChanged("ClueProperty")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property DataPrefillForMobile() As DataPrefillForMobileOptions()
        Get
            Return Me.dataPrefillForMobileField
        End Get
        Set
            Me.dataPrefillForMobileField = value
            Me.RaisePropertyChanged("DataPrefillForMobile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property CommercialCredit() As CommercialCreditOptions()
        Get
            Return Me.commercialCreditField
        End Get
        Set
            Me.commercialCreditField = value
            Me.RaisePropertyChanged("CommercialCredit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property CarrierDiscovery() As CarrierDiscoveryOptions()
        Get
            Return Me.carrierDiscoveryField
        End Get
        Set
            Me.carrierDiscoveryField = value
            Me.RaisePropertyChanged("CarrierDiscovery")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ClueCommercial() As ClueCommercialOptions()
        Get
            Return Me.clueCommercialField
        End Get
        Set
            Me.clueCommercialField = value
            Me.RaisePropertyChanged("ClueCommercial")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property InstantID() As InstantIDOptions()
        Get
            Return Me.instantIDField
        End Get
        Set
            Me.instantIDField = value
            Me.RaisePropertyChanged("InstantID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property PhysiciansInfo() As PhysiciansInfoOptions()
        Get
            Return Me.physiciansInfoField
        End Get
        Set
            Me.physiciansInfoField = value
            Me.RaisePropertyChanged("PhysiciansInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ClaimsDataFill() As ClaimsDataFillOptions()
        Get
            Return Me.claimsDataFillField
        End Get
        Set
            Me.claimsDataFillField = value
            Me.RaisePropertyChanged("ClaimsDataFill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property LifeEIR() As LifeEIROptions()
        Get
            Return Me.lifeEIRField
        End Get
        Set
            Me.lifeEIRField = value
            Me.RaisePropertyChanged("LifeEIR")
        End Set
    End Property
    
    ''' <summary>
    ''' The serialized element takes its name from this property, ForeclosureVacany, not from the
    ''' item type ForeclosureVacancyOptions. Renaming the property changes the element the service
    ''' receives.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ForeclosureVacany() As ForeclosureVacancyOptions()
        Get
            Return Me.foreclosureVacanyField
        End Get
        Set
            Me.foreclosureVacanyField = value
            Me.RaisePropertyChanged("ForeclosureVacany")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property PropertyDataInfo() As PropertyDataInfoOptions()
        Get
            Return Me.propertyDataInfoField
        End Get
        Set
            Me.propertyDataInfoField = value
            Me.RaisePropertyChanged("PropertyDataInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property OptionalProducts() As OptionalProductsOptions()
        Get
            Return Me.optionalProductsField
        End Get
        Set
            Me.optionalProductsField = value
            Me.RaisePropertyChanged("OptionalProducts")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property BuildingPermit() As BuildingPermitOptions()
        Get
            Return Me.buildingPermitField
        End Get
        Set
            Me.buildingPermitField = value
            Me.RaisePropertyChanged("BuildingPermit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property ClueInstantID() As ClueInstantIDOptions()
        Get
            Return Me.clueInstantIDField
        End Get
        Set
            Me.clueInstantIDField = value
            Me.RaisePropertyChanged("ClueInstantID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property CommercialDataPrefill() As CommercialDataPrefillOptions()
        Get
            Return Me.commercialDataPrefillField
        End Get
        Set
            Me.commercialDataPrefillField = value
            Me.RaisePropertyChanged("CommercialDataPrefill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property PoliceOrder() As PoliceOrderOptions()
        Get
            Return Me.policeOrderField
        End Get
        Set
            Me.policeOrderField = value
            Me.RaisePropertyChanged("PoliceOrder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property LeadOptimizer() As LeadOptimizerOptions()
        Get
            Return Me.leadOptimizerField
        End Get
        Set
            Me.leadOptimizerField = value
            Me.RaisePropertyChanged("LeadOptimizer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property LocationRiskFactors() As LocationRiskFactorsOptions()
        Get
            Return Me.locationRiskFactorsField
        End Get
        Set
            Me.locationRiskFactorsField = value
            Me.RaisePropertyChanged("LocationRiskFactors")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property InsurView() As InsurViewOptions()
        Get
            Return Me.insurViewField
        End Get
        Set
            Me.insurViewField = value
            Me.RaisePropertyChanged("InsurView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property AutoDataPrefill() As AutoDataPrefillOptions()
        Get
            Return Me.autoDataPrefillField
        End Get
        Set
            Me.autoDataPrefillField = value
            Me.RaisePropertyChanged("AutoDataPrefill")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property BusinessOwnerAttract() As BusinessOwnerAttractOptions()
        Get
            Return Me.businessOwnerAttractField
        End Get
        Set
            Me.businessOwnerAttractField = value
            Me.RaisePropertyChanged("BusinessOwnerAttract")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property CommercialDriverAttract() As CommercialDriverAttractOptions()
        Get
            Return Me.commercialDriverAttractField
        End Get
        Set
            Me.commercialDriverAttractField = value
            Me.RaisePropertyChanged("CommercialDriverAttract")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property Tobacco() As TobaccoOptions()
        Get
            Return Me.tobaccoField
        End Get
        Set
            Me.tobaccoField = value
            Me.RaisePropertyChanged("Tobacco")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property VehicleHistory() As VehicleHistoryOptions()
        Get
            Return Me.vehicleHistoryField
        End Get
        Set
            Me.vehicleHistoryField = value
            Me.RaisePropertyChanged("VehicleHistory")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property VehicleBuild() As VehicleBuildOptions()
        Get
            Return Me.vehicleBuildField
        End Get
        Set
            Me.vehicleBuildField = value
            Me.RaisePropertyChanged("VehicleBuild")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property IDCompass() As IDCompassOptions()
        Get
            Return Me.iDCompassField
        End Get
        Set
            Me.iDCompassField = value
            Me.RaisePropertyChanged("IDCompass")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property AutoCheck() As AutoCheckOptions()
        Get
            Return Me.autoCheckField
        End Get
        Set
            Me.autoCheckField = value
            Me.RaisePropertyChanged("AutoCheck")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property VINsights() As VINsightsOptions()
        Get
            Return Me.vINsightsField
        End Get
        Set
            Me.vINsightsField = value
            Me.RaisePropertyChanged("VINsights")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property TelematicsOnDemand() As TelematicsOnDemandOptions()
        Get
            Return Me.telematicsOnDemandField
        End Get
        Set
            Me.telematicsOnDemandField = value
            Me.RaisePropertyChanged("TelematicsOnDemand")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property InsurancePaymentHistory() As InsurancePaymentHistoryOptions()
        Get
            Return Me.insurancePaymentHistoryField
        End Get
        Set
            Me.insurancePaymentHistoryField = value
            Me.RaisePropertyChanged("InsurancePaymentHistory")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property TextForQuote() As TextForQuoteOptions()
        Get
            Return Me.textForQuoteField
        End Get
        Set
            Me.textForQuoteField = value
            Me.RaisePropertyChanged("TextForQuote")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property CurrentCarrier() As CurrentCarrierOptions()
        Get
            Return Me.currentCarrierField
        End Get
        Set
            Me.currentCarrierField = value
            Me.RaisePropertyChanged("CurrentCarrier")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property AddressFinder() As AddressFinderOptions()
        Get
            Return Me.addressFinderField
        End Get
        Set
            Me.addressFinderField = value
            Me.RaisePropertyChanged("AddressFinder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Options", IsNullable:=false)>  _
    Public Property Rooftop() As RooftopOptions()
        Get
            ' Like every getter here, returns the stored array itself. A caller that edits the
            ' returned array changes this object's state without raising a notification.
            Return Me.rooftopField
        End Get
        Set
            Me.rooftopField = value
            Me.RaisePropertyChanged("Rooftop")
        End Set
    End Property
    
    ''' <summary>
    ''' With no subscribers, RaiseEvent does nothing, so a setter then costs only the assignment.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so a derived class can raise notifications for its own members. Handlers run
    ''' synchronously on the setter's thread. If a handler throws, the exception leaves the setter
    ''' after the field has already changed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is built on each call, including when no handler is
        ' attached.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds the options for one score request: three report strings, a list of requested models, and
''' an ID attribute. The scoreOptionID value is typed xs:ID, which XML Schema requires to be unique
''' across the whole document, so two ScoreOptions entries in one request cannot share it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ScoreOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ReportCode, ReportType and ReportUsage serialize as child elements. A Nothing string is left
    ''' out of the XML, not written as an empty element.
    ''' </summary>
    Private reportCodeField As String
    
    Private reportTypeField As String
    
    Private reportUsageField As String
    
    ''' <summary>
    ''' Stays Nothing until assigned. In that state the Models wrapper is omitted when serializing.
    ''' </summary>
    Private modelsField() As ScoringModelRequested
    
    Private scoreOptionIDField As String
    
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
    ''' Serialized as a Models wrapper with one Model child per ScoringModelRequested. Nothing
    ''' entries are skipped because IsNullable is false.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=false)>  _
    Public Property Models() As ScoringModelRequested()
        Get
            Return Me.modelsField
        End Get
        Set
            Me.modelsField = value
            Me.RaisePropertyChanged("Models")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute named scoreOptionID on this entry's element, not as a child element.
    ''' As an xs:ID, the value must be an XML name without spaces or colons that starts with a
    ''' letter or underscore.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property scoreOptionID() As String
        Get
            Return Me.scoreOptionIDField
        End Get
        Set
            Me.scoreOptionIDField = value
            ' The property is lower camel case because its name doubles as the XML attribute name.
            ' The notification string uses the same spelling, so binding listeners must match it
            ' exactly.
            Me.RaisePropertyChanged("scoreOptionID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raised after the assignment, so a handler reading the property sees the value just set.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one requested scoring model. Id and Name are plain child elements, and
''' PolicyRatingState is an element written only when its Specified flag is set. InquiryReference
''' nests a PropertyRef element, and modelId is an xs:ID attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ScoringModelRequested
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Id and Name are independent strings, and nothing here checks or links them. Either can be
    ''' Nothing, which omits that element from the XML.
    ''' </summary>
    Private idField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Paired with policyRatingStateFieldSpecified. By the Specified naming convention,
    ''' XmlSerializer writes the PolicyRatingState element only when that flag is True, and sets the
    ''' flag to True when it reads the element.
    ''' </summary>
    Private policyRatingStateField As StateEnum
    
    Private policyRatingStateFieldSpecified As Boolean
    
    Private inquiryReferenceField As InquiryReference
    
    Private modelIdField As String
    
    Public Property Id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("Id")
        End Set
    End Property
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this property does not set PolicyRatingStateSpecified. A caller must set both, or
    ''' the chosen state is left out of the serialized request without any error.
    ''' </summary>
    Public Property PolicyRatingState() As StateEnum
        Get
            Return Me.policyRatingStateField
        End Get
        Set
            Me.policyRatingStateField = value
            Me.RaisePropertyChanged("PolicyRatingState")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML itself. XmlSerializer pairs it with
    ''' PolicyRatingState through the Specified suffix, so renaming either property breaks the
    ''' pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PolicyRatingStateSpecified() As Boolean
        Get
            Return Me.policyRatingStateFieldSpecified
        End Get
        Set
            Me.policyRatingStateFieldSpecified = value
            Me.RaisePropertyChanged("PolicyRatingStateSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' When this is Nothing, the InquiryReference element is omitted entirely. Its element name
    ''' comes from this property name.
    ''' </summary>
    Public Property InquiryReference() As InquiryReference
        Get
            Return Me.inquiryReferenceField
        End Get
        Set
            Me.inquiryReferenceField = value
            Me.RaisePropertyChanged("InquiryReference")
        End Set
    End Property
    
    ''' <summary>
    ''' Another xs:ID attribute, and it shares the document-wide uniqueness rule with scoreOptionID
    ''' and vehOptionId. For example, if a ScoreOptions entry uses an ID value, no model or vehicle
    ''' option in the same request may reuse it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property modelId() As String
        Get
            Return Me.modelIdField
        End Get
        Set
            Me.modelIdField = value
            Me.RaisePropertyChanged("modelId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Uses the same notification pattern as the other classes. Each class declares its own
        ' event and helper rather than sharing a base class.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' AnonymousType true means the schema defines this type inline under its element rather than as a
''' named type. Here it appears as the InquiryReference child of ScoringModelRequested.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryReference
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private propertyRefField As IdentificationType
    
    ''' <summary>
    ''' Order 0 fixes PropertyRef as the first child element. If members are added to this class,
    ''' XmlSerializer requires each of them to carry an explicit Order too; otherwise it throws when
    ''' the serializer is built.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PropertyRef() As IdentificationType
        Get
            Return Me.propertyRefField
        End Get
        Set
            Me.propertyRefField = value
            ' Stores the reference as given. Changes made later inside the IdentificationType
            ' object raise nothing from this class.
            Me.RaisePropertyChanged("PropertyRef")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Uses the same report code, type and usage layout as ScoreOptions, but without a models list. Its
''' xs:ID attribute is vehOptionId, which must differ from every other ID in the same XML document.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class VehicleIdentificationOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' For example, with only ReportCode set and vehOptionId assigned, the Options element carries
    ''' the vehOptionId attribute and a single ReportCode child. ReportType and ReportUsage are
    ''' absent.
    ''' </summary>
    Private reportCodeField As String
    
    Private reportTypeField As String
    
    Private reportUsageField As String
    
    Private vehOptionIdField As String
    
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
    ''' Written as an attribute, not an element. The attribute name comes from the property name, so
    ''' its lower camel spelling is part of the XML format.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property vehOptionId() As String
        Get
            Return Me.vehOptionIdField
        End Get
        Set
            Me.vehOptionIdField = value
            Me.RaisePropertyChanged("vehOptionId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Handlers run synchronously before the setter returns. A slow handler therefore delays
        ' every assignment to this object.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
