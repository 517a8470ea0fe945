' Declares three XML-serializable data classes that carry vehicle history records and a set of
' other report results between XML text and objects. Data nests downward: an AdditionalProducts
' instance holds a VehicleHistoryReportResult, whose Vehicles array holds VehicleInfoStruct
' entries, each of which holds arrays of IncidentInfoSevStruct details. Every class keeps one
' private backing field per public property. Every setter stores the value first and then raises
' PropertyChanged with the property's name, so a handler that reads the property sees the new
' value. All three types map to the same XML namespace, so their child elements are read and
' written qualified with it. No setter validates or converts its input, and no member depends on
' the order in which properties are set.
Option Strict On

Imports System.Xml.Serialization
Imports Diamond.Common.Objects.CLUEPersonal.CLUEPersonalRequest
Imports Diamond.Common.Objects.CLUEPropertyReport
Imports Diamond.Common.Objects.LexisNexis



''' <remarks>This entire class is generated and maintained by a tool (use of import reference) and should never be manually modified!</remarks>
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Per-vehicle record that the XML serializer fills from one Vehicle item of
    ''' VehicleHistoryReportResult.Vehicles. Its members are plain text facts, two Date values, and
    ''' a repeated group of three members per category: a text indicator, a text count, and an array
    ''' of IncidentInfoSevStruct details inside its own wrapper element. Elements in a namespace
    ''' other than the one declared here are not matched to these properties, which then stay
    ''' Nothing. DebuggerStepThrough makes the debugger step over these accessors instead of into
    ''' them.
    ''' </summary>
    <System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class VehicleInfoStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Text status for this single vehicle, held apart from the report-wide GeneralStatus on
        ''' VehicleHistoryReportResult; nothing in this class interprets it.
        ''' </summary>
        Private vehicleStatusField As String


        Private vehicleMessageField As String


        Private quotebackField As String


        ''' <summary>
        ''' Held as text with no length or character check; its element name is VIN, taken from the
        ''' property name because no element attribute renames it.
        ''' </summary>
        Private vINField As String


        Private connectedCarField As String


        Private vehicleManufacturerField As String


        Private countryAssembledField As String


        Private vehicleClassField As String


        ''' <summary>
        ''' The mileage members, like LastOdometer and NumberOfOwners, are text rather than numbers,
        ''' so callers must parse them and handle empty or non-numeric values; for example
        ''' Integer.Parse with default styles rejects "12,000" because thousands separators are not
        ''' allowed.
        ''' </summary>
        Private vehicleModeledAnnualMileageField As String


        Private vehicleBlendedAnnualMileageField As String


        Private vehicleCurrentOwnerAnnualMileageField As String


        Private vehicleCurrentOwnerAnnualMileage2Field As String


        Private vehicleCurrentOwnerAnnualMileage3Field As String


        Private lastOdometerField As String


        ''' <summary>
        ''' Date is a value type, so this field can never be Nothing: when the matching element is
        ''' absent it stays at Date.MinValue, and a reader cannot tell a missing date from that
        ''' value. On output the serializer writes both Date properties every time, since the class
        ''' has no matching Specified member to suppress them.
        ''' </summary>
        Private lastOdometerDateField As Date


        Private mostRecentPurchaseDateField As Date


        Private numberOfOwnersField As String


        Private stateLastRegisteredField As String


        ''' <summary>
        ''' Recall, RecallCount and RecallHistory form the first of fourteen parallel groups, each
        ''' made of an indicator, a count and a detail array; the same layout repeats through the
        ''' grey market group at the end of the class.
        ''' </summary>
        Private recallField As String


        ''' <summary>
        ''' The count is text and nothing ties it to the array length: a RecallCount of "3"
        ''' alongside two RecallInfo items is kept exactly as read, so code needing the number of
        ''' entries has to choose whether to use the count or the array.
        ''' </summary>
        Private recallCountField As String


        ''' <summary>
        ''' Stays Nothing when the RecallHistory wrapper element is absent, while a wrapper with no
        ''' items gives a zero-length array, so callers should test for both before indexing.
        ''' </summary>
        Private recallHistoryField() As IncidentInfoSevStruct


        Private certifiedPreOwnedField As String


        Private certifiedPreOwnedCountField As String


        ''' <summary>
        ''' This array belongs to the CertifiedPreOwned group, but its XML wrapper takes this
        ''' property's name, PreOwned, not the indicator's name.
        ''' </summary>
        Private preOwnedField() As IncidentInfoSevStruct


        Private totalLossSalvageField As String


        Private totalLossSalvageCountField As String


        ''' <summary>
        ''' Belongs to the TotalLossSalvage group; the wrapper element is named Salvage after the
        ''' property.
        ''' </summary>
        Private salvageField() As IncidentInfoSevStruct


        Private severeAccidentField As String


        Private severeAccidentCountField As String


        ''' <summary>
        ''' Belongs to the SevereAccident group even though the property is named only Accident;
        ''' renaming it would rename the wrapper element too.
        ''' </summary>
        Private accidentField() As IncidentInfoSevStruct


        Private majorDamageIncidentField As String


        Private majorDamageIncidentCountField As String


        Private majorIncidentField() As IncidentInfoSevStruct


        Private minorDamageIncidentField As String


        Private minorDamageIncidentCountField As String


        Private minorIncidentField() As IncidentInfoSevStruct


        Private incidentSeverityUnknownField As String


        Private incidentSeverityUnknownCountField As String


        Private severityUnknownField() As IncidentInfoSevStruct


        Private taxiUseField As String


        Private taxiUseCountField As String


        Private taxiField() As IncidentInfoSevStruct


        Private rentalUseField As String


        Private rentalUseCountField As String


        Private rentalField() As IncidentInfoSevStruct


        Private commercialUseField As String


        Private commercialUseCountField As String


        ''' <summary>
        ''' Belongs to the CommercialUse group; the shortened property name CommUse is also the
        ''' wrapper element name.
        ''' </summary>
        Private commUseField() As IncidentInfoSevStruct


        Private policeGovernmentUseField As String


        Private policeGovernmentUseCountField As String


        ''' <summary>
        ''' Belongs to the PoliceGovernmentUse group under the shorter wrapper name PoliceGovUse.
        ''' </summary>
        Private policeGovUseField() As IncidentInfoSevStruct


        Private brandedTitleField As String


        ''' <summary>
        ''' Unlike the other groups, this count follows the array's name, BrandedReasons, rather
        ''' than the indicator's, BrandedTitle.
        ''' </summary>
        Private brandedReasonCountField As String


        Private brandedReasonsField() As IncidentInfoSevStruct


        Private odometerIssuesField As String


        Private odometerIssuesCountField As String


        ''' <summary>
        ''' Singular where the indicator and count are plural: the wrapper is OdometerIssue while
        ''' its items are OdometerIssuesInfo.
        ''' </summary>
        Private odometerIssueField() As IncidentInfoSevStruct


        Private greyMarketField As String


        Private greyMarketCountField As String


        ''' <summary>
        ''' Belongs to the GreyMarket group; the wrapper element is the abbreviated GreyMkt.
        ''' </summary>
        Private greyMktField() As IncidentInfoSevStruct

        ''' <summary>
        ''' Each getter returns its backing field directly and each setter assigns and then
        ''' notifies; the setter does not compare old and new values, so assigning the same text
        ''' again still raises PropertyChanged.
        ''' </summary>
        Public Property VehicleStatus() As String
            Get
                Return Me.vehicleStatusField
            End Get
            Set(value As String)
                Me.vehicleStatusField = value
                ' The name passed is a literal that must match the property; renaming the property
                ' without changing this string leaves listeners that watch the new name without
                ' notifications.
                RaisePropertyChanged("VehicleStatus")
            End Set
        End Property

        Public Property VehicleMessage() As String
            Get
                Return Me.vehicleMessageField
            End Get
            Set(value As String)
                Me.vehicleMessageField = value
                RaisePropertyChanged("VehicleMessage")
            End Set
        End Property

        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set(value As String)
                Me.quotebackField = value
                RaisePropertyChanged("Quoteback")
            End Set
        End Property

        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set(value As String)
                Me.vINField = value
                RaisePropertyChanged("VIN")
            End Set
        End Property

        Public Property ConnectedCar() As String
            Get
                Return Me.connectedCarField
            End Get
            Set(value As String)
                Me.connectedCarField = value
                RaisePropertyChanged("ConnectedCar")
            End Set
        End Property

        Public Property VehicleManufacturer() As String
            Get
                Return Me.vehicleManufacturerField
            End Get
            Set(value As String)
                Me.vehicleManufacturerField = value
                RaisePropertyChanged("VehicleManufacturer")
            End Set
        End Property

        Public Property CountryAssembled() As String
            Get
                Return Me.countryAssembledField
            End Get
            Set(value As String)
                Me.countryAssembledField = value
                RaisePropertyChanged("CountryAssembled")
            End Set
        End Property

        Public Property VehicleClass() As String
            Get
                Return Me.vehicleClassField
            End Get
            Set(value As String)
                Me.vehicleClassField = value
                RaisePropertyChanged("VehicleClass")
            End Set
        End Property

        Public Property VehicleModeledAnnualMileage() As String
            Get
                Return Me.vehicleModeledAnnualMileageField
            End Get
            Set(value As String)
                Me.vehicleModeledAnnualMileageField = value
                RaisePropertyChanged("VehicleModeledAnnualMileage")
            End Set
        End Property

        Public Property VehicleBlendedAnnualMileage() As String
            Get
                Return Me.vehicleBlendedAnnualMileageField
            End Get
            Set(value As String)
                Me.vehicleBlendedAnnualMileageField = value
                RaisePropertyChanged("VehicleBlendedAnnualMileage")
            End Set
        End Property

        Public Property VehicleCurrentOwnerAnnualMileage() As String
            Get
                Return Me.vehicleCurrentOwnerAnnualMileageField
            End Get
            Set(value As String)
                Me.vehicleCurrentOwnerAnnualMileageField = value
                RaisePropertyChanged("VehicleCurrentOwnerAnnualMileage")
            End Set
        End Property

        Public Property VehicleCurrentOwnerAnnualMileage2() As String
            Get
                Return Me.vehicleCurrentOwnerAnnualMileage2Field
            End Get
            Set(value As String)
                Me.vehicleCurrentOwnerAnnualMileage2Field = value
                RaisePropertyChanged("VehicleCurrentOwnerAnnualMileage2")
            End Set
        End Property

        Public Property VehicleCurrentOwnerAnnualMileage3() As String
            Get
                Return Me.vehicleCurrentOwnerAnnualMileage3Field
            End Get
            Set(value As String)
                Me.vehicleCurrentOwnerAnnualMileage3Field = value
                RaisePropertyChanged("VehicleCurrentOwnerAnnualMileage3")
            End Set
        End Property

        Public Property LastOdometer() As String
            Get
                Return Me.lastOdometerField
            End Get
            Set(value As String)
                Me.lastOdometerField = value
                RaisePropertyChanged("LastOdometer")
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing stores Date.MinValue, because Nothing converts to a value type's
        ''' default in Visual Basic, and PropertyChanged is still raised.
        ''' </summary>
        Public Property LastOdometerDate() As Date
            Get
                Return Me.lastOdometerDateField
            End Get
            Set(value As Date)
                Me.lastOdometerDateField = value
                RaisePropertyChanged("LastOdometerDate")
            End Set
        End Property

        Public Property MostRecentPurchaseDate() As Date
            Get
                Return Me.mostRecentPurchaseDateField
            End Get
            Set(value As Date)
                Me.mostRecentPurchaseDateField = value
                RaisePropertyChanged("MostRecentPurchaseDate")
            End Set
        End Property

        Public Property NumberOfOwners() As String
            Get
                Return Me.numberOfOwnersField
            End Get
            Set(value As String)
                Me.numberOfOwnersField = value
                RaisePropertyChanged("NumberOfOwners")
            End Set
        End Property

        Public Property StateLastRegistered() As String
            Get
                Return Me.stateLastRegisteredField
            End Get
            Set(value As String)
                Me.stateLastRegisteredField = value
                RaisePropertyChanged("StateLastRegistered")
            End Set
        End Property

        Public Property Recall() As String
            Get
                Return Me.recallField
            End Get
            Set(value As String)
                Me.recallField = value
                RaisePropertyChanged("Recall")
            End Set
        End Property

        Public Property RecallCount() As String
            Get
                Return Me.recallCountField
            End Get
            Set(value As String)
                Me.recallCountField = value
                RaisePropertyChanged("RecallCount")
            End Set
        End Property

        ''' <summary>
        ''' Serializes as a RecallHistory wrapper element with one RecallInfo child per array entry,
        ''' so two entries give two RecallInfo children; with IsNullable set to False, entries are
        ''' not written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RecallInfo", IsNullable:=False)> _
        Public Property RecallHistory() As IncidentInfoSevStruct()
            Get
                ' Returns the stored array itself, so writing one element through it, such as
                ' RecallHistory(0) = x, changes this object without raising PropertyChanged; only
                ' assigning a whole array notifies.
                Return Me.recallHistoryField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.recallHistoryField = value
                RaisePropertyChanged("RecallHistory")
            End Set
        End Property

        Public Property CertifiedPreOwned() As String
            Get
                Return Me.certifiedPreOwnedField
            End Get
            Set(value As String)
                Me.certifiedPreOwnedField = value
                RaisePropertyChanged("CertifiedPreOwned")
            End Set
        End Property

        Public Property CertifiedPreOwnedCount() As String
            Get
                Return Me.certifiedPreOwnedCountField
            End Get
            Set(value As String)
                Me.certifiedPreOwnedCountField = value
                RaisePropertyChanged("CertifiedPreOwnedCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are read from CertifiedPreOwnedInfo elements inside the PreOwned wrapper; changing
        ''' either name breaks reading of XML shaped the current way.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CertifiedPreOwnedInfo", IsNullable:=False)> _
        Public Property PreOwned() As IncidentInfoSevStruct()
            Get
                Return Me.preOwnedField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.preOwnedField = value
                RaisePropertyChanged("PreOwned")
            End Set
        End Property

        Public Property TotalLossSalvage() As String
            Get
                Return Me.totalLossSalvageField
            End Get
            Set(value As String)
                Me.totalLossSalvageField = value
                RaisePropertyChanged("TotalLossSalvage")
            End Set
        End Property

        Public Property TotalLossSalvageCount() As String
            Get
                Return Me.totalLossSalvageCountField
            End Get
            Set(value As String)
                Me.totalLossSalvageCountField = value
                RaisePropertyChanged("TotalLossSalvageCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are TotalLossSalvageInfo elements inside the Salvage wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("TotalLossSalvageInfo", IsNullable:=False)> _
        Public Property Salvage() As IncidentInfoSevStruct()
            Get
                Return Me.salvageField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.salvageField = value
                RaisePropertyChanged("Salvage")
            End Set
        End Property

        Public Property SevereAccident() As String
            Get
                Return Me.severeAccidentField
            End Get
            Set(value As String)
                Me.severeAccidentField = value
                RaisePropertyChanged("SevereAccident")
            End Set
        End Property

        Public Property SevereAccidentCount() As String
            Get
                Return Me.severeAccidentCountField
            End Get
            Set(value As String)
                Me.severeAccidentCountField = value
                RaisePropertyChanged("SevereAccidentCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are SevereAccidentInfo elements inside the Accident wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SevereAccidentInfo", IsNullable:=False)> _
        Public Property Accident() As IncidentInfoSevStruct()
            Get
                Return Me.accidentField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.accidentField = value
                RaisePropertyChanged("Accident")
            End Set
        End Property

        Public Property MajorDamageIncident() As String
            Get
                Return Me.majorDamageIncidentField
            End Get
            Set(value As String)
                Me.majorDamageIncidentField = value
                RaisePropertyChanged("MajorDamageIncident")
            End Set
        End Property

        Public Property MajorDamageIncidentCount() As String
            Get
                Return Me.majorDamageIncidentCountField
            End Get
            Set(value As String)
                Me.majorDamageIncidentCountField = value
                RaisePropertyChanged("MajorDamageIncidentCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are MajorDamageIncidentInfo elements inside a MajorIncident wrapper; the wrapper
        ''' name differs from both the indicator and the count.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("MajorDamageIncidentInfo", IsNullable:=False)> _
        Public Property MajorIncident() As IncidentInfoSevStruct()
            Get
                Return Me.majorIncidentField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.majorIncidentField = value
                RaisePropertyChanged("MajorIncident")
            End Set
        End Property

        Public Property MinorDamageIncident() As String
            Get
                Return Me.minorDamageIncidentField
            End Get
            Set(value As String)
                Me.minorDamageIncidentField = value
                RaisePropertyChanged("MinorDamageIncident")
            End Set
        End Property

        Public Property MinorDamageIncidentCount() As String
            Get
                Return Me.minorDamageIncidentCountField
            End Get
            Set(value As String)
                Me.minorDamageIncidentCountField = value
                RaisePropertyChanged("MinorDamageIncidentCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are MinorDamageIncidentInfo elements inside a MinorIncident wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("MinorDamageIncidentInfo", IsNullable:=False)> _
        Public Property MinorIncident() As IncidentInfoSevStruct()
            Get
                Return Me.minorIncidentField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.minorIncidentField = value
                RaisePropertyChanged("MinorIncident")
            End Set
        End Property

        Public Property IncidentSeverityUnknown() As String
            Get
                Return Me.incidentSeverityUnknownField
            End Get
            Set(value As String)
                Me.incidentSeverityUnknownField = value
                RaisePropertyChanged("IncidentSeverityUnknown")
            End Set
        End Property

        Public Property IncidentSeverityUnknownCount() As String
            Get
                Return Me.incidentSeverityUnknownCountField
            End Get
            Set(value As String)
                Me.incidentSeverityUnknownCountField = value
                RaisePropertyChanged("IncidentSeverityUnknownCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are IncidentSeverityUnknownInfo elements inside a SeverityUnknown wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("IncidentSeverityUnknownInfo", IsNullable:=False)> _
        Public Property SeverityUnknown() As IncidentInfoSevStruct()
            Get
                Return Me.severityUnknownField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.severityUnknownField = value
                RaisePropertyChanged("SeverityUnknown")
            End Set
        End Property

        Public Property TaxiUse() As String
            Get
                Return Me.taxiUseField
            End Get
            Set(value As String)
                Me.taxiUseField = value
                RaisePropertyChanged("TaxiUse")
            End Set
        End Property

        Public Property TaxiUseCount() As String
            Get
                Return Me.taxiUseCountField
            End Get
            Set(value As String)
                Me.taxiUseCountField = value
                RaisePropertyChanged("TaxiUseCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are TaxiUseInfo elements inside a Taxi wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("TaxiUseInfo", IsNullable:=False)> _
        Public Property Taxi() As IncidentInfoSevStruct()
            Get
                Return Me.taxiField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.taxiField = value
                RaisePropertyChanged("Taxi")
            End Set
        End Property

        Public Property RentalUse() As String
            Get
                Return Me.rentalUseField
            End Get
            Set(value As String)
                Me.rentalUseField = value
                RaisePropertyChanged("RentalUse")
            End Set
        End Property

        Public Property RentalUseCount() As String
            Get
                Return Me.rentalUseCountField
            End Get
            Set(value As String)
                Me.rentalUseCountField = value
                RaisePropertyChanged("RentalUseCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are RentalUseInfo elements inside a Rental wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RentalUseInfo", IsNullable:=False)> _
        Public Property Rental() As IncidentInfoSevStruct()
            Get
                Return Me.rentalField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.rentalField = value
                RaisePropertyChanged("Rental")
            End Set
        End Property

        Public Property CommercialUse() As String
            Get
                Return Me.commercialUseField
            End Get
            Set(value As String)
                Me.commercialUseField = value
                RaisePropertyChanged("CommercialUse")
            End Set
        End Property

        Public Property CommercialUseCount() As String
            Get
                Return Me.commercialUseCountField
            End Get
            Set(value As String)
                Me.commercialUseCountField = value
                RaisePropertyChanged("CommercialUseCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are CommercialUseInfo elements inside a CommUse wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CommercialUseInfo", IsNullable:=False)> _
        Public Property CommUse() As IncidentInfoSevStruct()
            Get
                Return Me.commUseField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.commUseField = value
                RaisePropertyChanged("CommUse")
            End Set
        End Property

        Public Property PoliceGovernmentUse() As String
            Get
                Return Me.policeGovernmentUseField
            End Get
            Set(value As String)
                Me.policeGovernmentUseField = value
                RaisePropertyChanged("PoliceGovernmentUse")
            End Set
        End Property

        Public Property PoliceGovernmentUseCount() As String
            Get
                Return Me.policeGovernmentUseCountField
            End Get
            Set(value As String)
                Me.policeGovernmentUseCountField = value
                RaisePropertyChanged("PoliceGovernmentUseCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are PoliceGovernmentUseInfo elements inside a PoliceGovUse wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PoliceGovernmentUseInfo", IsNullable:=False)> _
        Public Property PoliceGovUse() As IncidentInfoSevStruct()
            Get
                Return Me.policeGovUseField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.policeGovUseField = value
                RaisePropertyChanged("PoliceGovUse")
            End Set
        End Property

        Public Property BrandedTitle() As String
            Get
                Return Me.brandedTitleField
            End Get
            Set(value As String)
                Me.brandedTitleField = value
                RaisePropertyChanged("BrandedTitle")
            End Set
        End Property

        Public Property BrandedReasonCount() As String
            Get
                Return Me.brandedReasonCountField
            End Get
            Set(value As String)
                Me.brandedReasonCountField = value
                RaisePropertyChanged("BrandedReasonCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are BrandedReason elements, the only item name here without an Info suffix.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("BrandedReason", IsNullable:=False)> _
        Public Property BrandedReasons() As IncidentInfoSevStruct()
            Get
                Return Me.brandedReasonsField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.brandedReasonsField = value
                RaisePropertyChanged("BrandedReasons")
            End Set
        End Property

        Public Property OdometerIssues() As String
            Get
                Return Me.odometerIssuesField
            End Get
            Set(value As String)
                Me.odometerIssuesField = value
                RaisePropertyChanged("OdometerIssues")
            End Set
        End Property

        Public Property OdometerIssuesCount() As String
            Get
                Return Me.odometerIssuesCountField
            End Get
            Set(value As String)
                Me.odometerIssuesCountField = value
                RaisePropertyChanged("OdometerIssuesCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are OdometerIssuesInfo elements inside an OdometerIssue wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("OdometerIssuesInfo", IsNullable:=False)> _
        Public Property OdometerIssue() As IncidentInfoSevStruct()
            Get
                Return Me.odometerIssueField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.odometerIssueField = value
                RaisePropertyChanged("OdometerIssue")
            End Set
        End Property

        Public Property GreyMarket() As String
            Get
                Return Me.greyMarketField
            End Get
            Set(value As String)
                Me.greyMarketField = value
                RaisePropertyChanged("GreyMarket")
            End Set
        End Property

        Public Property GreyMarketCount() As String
            Get
                Return Me.greyMarketCountField
            End Get
            Set(value As String)
                Me.greyMarketCountField = value
                RaisePropertyChanged("GreyMarketCount")
            End Set
        End Property

        ''' <summary>
        ''' Items are GreyMarketInfo elements inside a GreyMkt wrapper, the last group of the class.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("GreyMarketInfo", IsNullable:=False)> _
        Public Property GreyMkt() As IncidentInfoSevStruct()
            Get
                Return Me.greyMktField
            End Get
            Set(value As IncidentInfoSevStruct())
                Me.greyMktField = value
                RaisePropertyChanged("GreyMkt")
            End Set
        End Property

        ''' <summary>
        ''' The Implements clause binds this event to INotifyPropertyChanged, so data-binding code
        ''' that only knows the interface can subscribe to it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Protected, so a subclass can raise notifications for its own members; RaiseEvent does
        ''' nothing when no handler is attached, so setting properties before anyone subscribes is
        ''' harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Sends this instance as the sender with fresh event arguments on each call; handlers
            ' run synchronously on the thread that called the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Report-level result: its text fields describe the request as a whole, and Vehicles holds one
    ''' VehicleInfoStruct per returned vehicle, read from Vehicle items inside a Vehicles wrapper.
    ''' AdditionalProducts.VehicleHistoryReport holds an instance of this type.
    ''' </summary>
    <System.Serializable(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class VehicleHistoryReportResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Text identifier stored and returned unchanged; nothing in this class derives or checks
        ''' it.
        ''' </summary>
        Private transactionIdField As String


        Private generalStatusField As String


        Private generalMessageField As String


        ''' <summary>
        ''' Text, like the per-category counts, and not checked against the length of Vehicles; a
        ''' VehicleCount of "2" with one Vehicle item is kept as read.
        ''' </summary>
        Private vehicleCountField As String


        Private indReportTypeField As String


        ''' <summary>
        ''' Stays Nothing when the Vehicles wrapper is absent and becomes a zero-length array when
        ''' the wrapper has no Vehicle items.
        ''' </summary>
        Private vehiclesField() As VehicleInfoStruct

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set(value As String)
                Me.transactionIdField = value
                RaisePropertyChanged("TransactionId")

            End Set
        End Property

        Public Property GeneralStatus() As String
            Get
                Return Me.generalStatusField
            End Get
            Set(value As String)
                Me.generalStatusField = value
                RaisePropertyChanged("GeneralStatus")
            End Set
        End Property

        Public Property GeneralMessage() As String
            Get
                Return Me.generalMessageField
            End Get
            Set(value As String)
                Me.generalMessageField = value
                RaisePropertyChanged("GeneralMessage")
            End Set
        End Property

        Public Property VehicleCount() As String
            Get
                Return Me.vehicleCountField
            End Get
            Set(value As String)
                Me.vehicleCountField = value
                RaisePropertyChanged("VehicleCount")
            End Set
        End Property

        ''' <summary>
        ''' IndReportType is kept as text; no code here limits it to particular values.
        ''' </summary>
        Public Property IndReportType() As String
            Get
                Return Me.indReportTypeField
            End Get
            Set(value As String)
                Me.indReportTypeField = value
                RaisePropertyChanged("IndReportType")
            End Set
        End Property

        ''' <summary>
        ''' Each array entry is written as a Vehicle element inside the Vehicles wrapper, and null
        ''' entries are not written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=False)> _
        Public Property Vehicles() As VehicleInfoStruct()
            Get
                ' Changes made inside a VehicleInfoStruct raise only that entry's own event, not
                ' this object's, so a listener on the report must also subscribe to each vehicle
                ' to see per-vehicle changes.
                Return Me.vehiclesField
            End Get
            Set(value As VehicleInfoStruct())
                Me.vehiclesField = value
                RaisePropertyChanged("Vehicles")
            End Set
        End Property

        ''' <summary>
        ''' Declared separately from the identical event in VehicleInfoStruct; no base type is
        ''' shared, so a change to the notification pattern must be made in each class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Same behaviour as VehicleInfoStruct.RaisePropertyChanged: sender is this instance
            ' and the name is the literal passed by the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Container with one slot per result kind, each an object reference that starts as Nothing;
    ''' any subset may be filled, and nothing here requires or checks that a given slot is present.
    ''' This object raises PropertyChanged only when a slot is replaced, not when data inside a
    ''' result changes.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AdditionalProducts
        Inherits Object

        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' 'Id Verification Result(InstantIDService)
        ''' </summary>
        Private instantIDResultField As InstantIDResult

        ''' <summary>
        ''' 'Foreclosure Vacancy Result
        ''' </summary>
        Private foreclosureVacancyField As InsForeclosureVacancyResult

        ''' <summary>
        ''' 'Property Report Result
        ''' </summary>
        Private propertyInformationField As InsPropertyInfoResult

        ''' <summary>
        ''' Insurance Score Service
        ''' </summary>
        Private insuranceScoringServiceResultField As ADPInsuranceScoreResult

        Private watercraftReportField As InsWaterCraftResult

        ''' <summary>
        ''' Holds the vehicle history report defined above, through which the per-vehicle
        ''' VehicleInfoStruct array is reached.
        ''' </summary>
        Private vehicleHistoryReportField As VehicleHistoryReportResult

        ''' <summary> Holds the information for the Vehicle's features, options </summary>
        Private vehicleBuildReportResultField As VehicleBuildReportResult

        ''' <summary>Email Search Result</summary>
        Private emailSearchResultField As RiskEmailRecords

        ''' <summary>Phone Validator Result</summary>
        Private phoneSearchResultField As RiskDAWirelessRecords

        ''' <summary>Rollup Person Search Result</summary>
        Private rollupPersonSearchResultField As RiskRollupPersonRecords

        ''' <summary>
        ''' Like every slot in this class, stored as given; assigning Nothing clears it and still
        ''' raises PropertyChanged.
        ''' </summary>
        Private autoRatingField As AutoRatingType

        Private clueAutoReportField As InsClueAutoReport

        ''' <summary>
        ''' These Set blocks omit a parameter list, so Visual Basic supplies an implicit parameter
        ''' named value of the property's type; the behaviour matches the explicit form used in the
        ''' other two classes.
        ''' </summary>
        Public Property InstantIDResult() As InstantIDResult
            Get
                Return Me.instantIDResultField
            End Get
            Set
                Me.instantIDResultField = value
                RaisePropertyChanged("InstantIDResult")
            End Set
        End Property

        Public Property ForeclosureVacancy() As InsForeclosureVacancyResult
            Get
                Return Me.foreclosureVacancyField
            End Get
            Set
                Me.foreclosureVacancyField = value
                RaisePropertyChanged("ForeclosureVacancy")
            End Set
        End Property

        Public Property PropertyInformation() As InsPropertyInfoResult
            Get
                Return Me.propertyInformationField
            End Get
            Set
                Me.propertyInformationField = value
                RaisePropertyChanged("PropertyInformation")
            End Set
        End Property

        Public Property InsuranceScoringServiceResult() As ADPInsuranceScoreResult
            Get
                Return Me.insuranceScoringServiceResultField
            End Get
            Set
                Me.insuranceScoringServiceResultField = value
                RaisePropertyChanged("InsuranceScoringServiceResult")
            End Set
        End Property

        Public Property WatercraftReport() As InsWaterCraftResult
            Get
                Return Me.watercraftReportField
            End Get
            Set
                Me.watercraftReportField = value
                RaisePropertyChanged("WatercraftReport")
            End Set
        End Property

        ''' <summary>
        ''' Replacing the report raises PropertyChanged here, but handlers attached to the old
        ''' report's own event stay on the old instance, so consumers must subscribe to the new one
        ''' themselves.
        ''' </summary>
        Public Property VehicleHistoryReport() As VehicleHistoryReportResult
            Get
                Return Me.vehicleHistoryReportField
            End Get
            Set
                Me.vehicleHistoryReportField = value
                RaisePropertyChanged("VehicleHistoryReport")
            End Set
        End Property

        Public Property VehicleBuildReportResult() As VehicleBuildReportResult
            Get
                Return Me.vehicleBuildReportResultField
            End Get
            Set
                Me.vehicleBuildReportResultField = value
                RaisePropertyChanged("VehicleBuildReportResult")
            End Set
        End Property

        Public Property EmailSearchResult() As RiskEmailRecords
            Get
                Return Me.emailSearchResultField
            End Get
            Set
                Me.emailSearchResultField = value
                RaisePropertyChanged("EmailSearchResult")
            End Set
        End Property

        Public Property PhoneSearchResult() As RiskDAWirelessRecords
            Get
                Return Me.phoneSearchResultField
            End Get
            Set
                Me.phoneSearchResultField = value
                RaisePropertyChanged("PhoneSearchResult")
            End Set
        End Property

        Public Property RollupPersonSearchResult() As RiskRollupPersonRecords
            Get
                Return Me.rollupPersonSearchResultField
            End Get
            Set
                Me.rollupPersonSearchResultField = value
                RaisePropertyChanged("RollupPersonSearchResult")
            End Set
        End Property

        Public Property AutoRating() As AutoRatingType
            Get
                Return Me.autoRatingField
            End Get
            Set
                Me.autoRatingField = value
                RaisePropertyChanged("AutoRating")
            End Set
        End Property

        Public Property ClueAutoReport() As InsClueAutoReport
            Get
                Return Me.clueAutoReportField
            End Get
            Set
                Me.clueAutoReportField = value
                RaisePropertyChanged("ClueAutoReport")
            End Set
        End Property

        ''' <summary>
        ''' A third separate copy of the notification pattern; listeners on this object hear only
        ''' slot replacements.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' As in the other classes, the event is raised after the field is set, so a handler
            ' reading the named property gets the new object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
