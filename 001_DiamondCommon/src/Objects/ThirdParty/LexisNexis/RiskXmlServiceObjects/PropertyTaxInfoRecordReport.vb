Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' <para>
    ''' Contains information from the latest county assessment or tax roll. This information is 
    ''' usually as of date ranges from week to weeks old, depending on how often each county 
    ''' updates their data. For most counties this layer represents the real property that is associated 
    ''' with the parcel.
    ''' </para>
    ''' </summary>
    <GeneratedCode("System.Xml", "4.8.3752.0")>
    <Serializable()>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class PropertyTaxInfoRecordReport
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' The XmlSerializer runs this parameterless constructor before it reads any elements. A
        ''' HomeSteadExemption element missing from the input therefore leaves the value at Unknown.
        ''' DefaultValue on that property assigns nothing by itself; this line keeps the field in
        ''' step with the attribute, so a new, untouched instance writes no HomeSteadExemption
        ''' element. The serializer writes and expects elements in the order the properties are
        ''' declared, so reordering properties changes the XML sequence.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.homeSteadExemptionField = TriStateBoolean.Unknown
        End Sub

        ''' <summary>
        ''' Legal description of the property.
        ''' </summary>
        Public Property LegalDesc() As String
            Get
                Return Me.legalDescField
            End Get
            Set(ByVal value As String)
                ' String properties have no Specified companion. A value of Nothing leaves the
                ' element out of the output, while an empty string is written as an empty element.
                ' Every setter in this class raises PropertyChanged, even when the new value
                ' equals the old one.
                Me.legalDescField = value
                ' The field is assigned before the event is raised, so a handler that reads the
                ' property sees the new value. If a handler throws, the new value stays in place.
                ' The literal name must match the property name exactly, because listeners match
                ' on this string; a rename has to change both.
                RaisePropertyChanged("LegalDesc")
            End Set
        End Property
        Private legalDescField As String

        ''' <summary>
        ''' County in which the property is located.
        ''' </summary>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
                RaisePropertyChanged("County")
            End Set
        End Property
        Private countyField As String

        ''' <summary>
        ''' Number used by the county to identify the location of the parcel.
        ''' </summary>
        Public Property ParcelNumber() As String
            Get
                Return Me.parcelNumberField
            End Get
            Set(ByVal value As String)
                Me.parcelNumberField = value
                RaisePropertyChanged("ParcelNumber")
            End Set
        End Property
        Private parcelNumberField As String

        ''' <summary>
        ''' Federal Information Processing Standard (FIPS) county code.
        ''' </summary>
        Public Property FipsCode() As String
            Get
                Return Me.fipsCodeField
            End Get
            Set(ByVal value As String)
                Me.fipsCodeField = value
                RaisePropertyChanged("FipsCode")
            End Set
        End Property
        Private fipsCodeField As String

        ''' <summary>
        ''' Number used by the assessor's office to identify the location of the parcel.
        ''' </summary>
        Public Property ApnNumber() As String
            Get
                Return Me.apnNumberField
            End Get
            Set(ByVal value As String)
                Me.apnNumberField = value
                RaisePropertyChanged("ApnNumber")
            End Set
        End Property
        Private apnNumberField As String

        ''' <summary>
        ''' Area within the parcel number if applicable.
        ''' </summary>
        Public Property BlockNumber() As String
            Get
                Return Me.blockNumberField
            End Get
            Set(ByVal value As String)
                Me.blockNumberField = value
                RaisePropertyChanged("BlockNumber")
            End Set
        End Property
        Private blockNumberField As String

        ''' <summary>
        ''' Number used by the assessor's office to denote the lot number.
        ''' </summary>
        Public Property LotNumber() As String
            Get
                Return Me.lotNumberField
            End Get
            Set(ByVal value As String)
                Me.lotNumberField = value
                RaisePropertyChanged("LotNumber")
            End Set
        End Property
        Private lotNumberField As String

        ''' <summary>
        ''' Subdivision of the property.
        ''' </summary>
        Public Property SubdivisionName() As String
            Get
                Return Me.subdivisionNameField
            End Get
            Set(ByVal value As String)
                Me.subdivisionNameField = value
                RaisePropertyChanged("SubdivisionName")
            End Set
        End Property
        Private subdivisionNameField As String

        ''' <summary>
        ''' Township of the property.
        ''' </summary>
        Public Property TownshipName() As String
            Get
                Return Me.townshipNameField
            End Get
            Set(ByVal value As String)
                Me.townshipNameField = value
                RaisePropertyChanged("TownshipName")
            End Set
        End Property
        Private townshipNameField As String

        ''' <summary>
        ''' City where the property is located. This is the city of where the property is located, 
        ''' not the mailing address provided by the assessor's office to the property owner.
        ''' </summary>
        Public Property MunicipalityName() As String
            Get
                Return Me.municipalityNameField
            End Get
            Set(ByVal value As String)
                Me.municipalityNameField = value
                RaisePropertyChanged("MunicipalityName")
            End Set
        End Property
        Private municipalityNameField As String

        ''' <summary>
        ''' Range of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property Range() As String
            Get
                Return Me.rangeField
            End Get
            Set(ByVal value As String)
                Me.rangeField = value
                RaisePropertyChanged("Range")
            End Set
        End Property
        Private rangeField As String

        ''' <summary>
        ''' Parcel Section
        ''' Layer: Physical
        ''' </summary>
        Public Property Section() As String
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As String)
                Me.sectionField = value
                RaisePropertyChanged("Section")
            End Set
        End Property
        Private sectionField As String

        ''' <summary>
        ''' Zoning of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property ZoningDesc() As String
            Get
                Return Me.zoningDescField
            End Get
            Set(ByVal value As String)
                Me.zoningDescField = value
                RaisePropertyChanged("ZoningDesc")
            End Set
        End Property
        Private zoningDescField As String

        ''' <summary>
        ''' Location of the property. This was formally known as the house number prefix.
        ''' Layer: Physical
        ''' </summary>
        Public Property LocationOfInfluenceCode() As String
            Get
                Return Me.locationOfInfluenceCodeField
            End Get
            Set(ByVal value As String)
                Me.locationOfInfluenceCodeField = value
                RaisePropertyChanged("LocationOfInfluenceCode")
            End Set
        End Property
        Private locationOfInfluenceCodeField As String

        ''' <summary>
        ''' Location of the property description. This was formally known as the house number prefix.
        ''' Layer: Physical
        ''' </summary>
        Public Property LocationOfInfluence() As String
            Get
                Return Me.locationOfInfluenceField
            End Get
            Set(ByVal value As String)
                Me.locationOfInfluenceField = value
                RaisePropertyChanged("LocationOfInfluence")
            End Set
        End Property
        Private locationOfInfluenceField As String

        ''' <summary>
        ''' Land use code provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property LandUseCode() As String
            Get
                Return Me.landUseCodeField
            End Get
            Set(ByVal value As String)
                Me.landUseCodeField = value
                RaisePropertyChanged("LandUseCode")
            End Set
        End Property
        Private landUseCodeField As String

        ''' <summary>
        ''' Land use description provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property LandUse() As String
            Get
                Return Me.landUseField
            End Get
            Set(ByVal value As String)
                Me.landUseField = value
                RaisePropertyChanged("LandUse")
            End Set
        End Property
        Private landUseField As String

        ''' <summary>
        ''' Property type code provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property PropertyTypeCode() As String
            Get
                Return Me.propertyTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.propertyTypeCodeField = value
                RaisePropertyChanged("PropertyTypeCode")
            End Set
        End Property
        Private propertyTypeCodeField As String

        ''' <summary>
        ''' Property type description provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property PropertyType() As String
            Get
                Return Me.propertyTypeField
            End Get
            Set(ByVal value As String)
                Me.propertyTypeField = value
                RaisePropertyChanged("PropertyType")
            End Set
        End Property
        Private propertyTypeField As String

        ''' <summary>
        ''' Latitude of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set(ByVal value As String)
                Me.latitudeField = value
                RaisePropertyChanged("Latitude")
            End Set
        End Property
        Private latitudeField As String

        ''' <summary>
        ''' Longitude of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set(ByVal value As String)
                Me.longitudeField = value
                RaisePropertyChanged("Longitude")
            End Set
        End Property
        Private longitudeField As String

        ''' <summary>
        ''' Lot size provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property LotSize() As String
            Get
                Return Me.lotSizeField
            End Get
            Set(ByVal value As String)
                Me.lotSizeField = value
                RaisePropertyChanged("LotSize")
            End Set
        End Property
        Private lotSizeField As String

        ''' <summary>
        ''' Lot front footage provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property LotFrontFootage() As String
            Get
                Return Me.lotFrontFootageField
            End Get
            Set(ByVal value As String)
                Me.lotFrontFootageField = value
                RaisePropertyChanged("LotFrontFootage")
            End Set
        End Property
        Private lotFrontFootageField As String

        ''' <summary>
        ''' Lot depth footage provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property LotDepthFootage() As String
            Get
                Return Me.lotDepthFootageField
            End Get
            Set(ByVal value As String)
                Me.lotDepthFootageField = value
                RaisePropertyChanged("LotDepthFootage")
            End Set
        End Property
        Private lotDepthFootageField As String

        ''' <summary>
        ''' Acres provided by the county or assessor of the property.
        ''' Layer: Physical
        ''' </summary>
        Public Property Acres() As String
            Get
                Return Me.acresField
            End Get
            Set(ByVal value As String)
                Me.acresField = value
                RaisePropertyChanged("Acres")
            End Set
        End Property
        Private acresField As String

        ''' <summary>
        ''' The assessed value of the property.
        ''' </summary>
        Public Property TotalAssessedValue() As Double
            Get
                Return Me.totalAssessedValueField
            End Get
            Set(ByVal value As Double)
                ' Setting this value does not set TotalAssessedValueSpecified. While that flag is
                ' False the serializer leaves the element out, so a value of 125000.0 assigned
                ' without the flag produces no TotalAssessedValue element at all.
                Me.totalAssessedValueField = value
                RaisePropertyChanged("TotalAssessedValue")
            End Set
        End Property
        Private totalAssessedValueField As Double

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with
        ''' TotalAssessedValue by the Name plus Specified pattern, checks it before writing, and
        ''' sets it True when the element is present on input. A present element holding 0 reads as
        ''' (0, True), which is distinct from an absent element, (0, False). Setting the value and
        ''' then the flag raises two separate notifications, in the order of assignment.
        ''' </summary>
        <XmlIgnore()>
        Public Property TotalAssessedValueSpecified() As Boolean
            Get
                Return Me.totalAssessedValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalAssessedValueFieldSpecified = value
                RaisePropertyChanged("TotalAssessedValueSpecified")
            End Set
        End Property
        Private totalAssessedValueFieldSpecified As Boolean

        ''' <summary>
        ''' The calculated total value of the property.
        ''' </summary>
        Public Property TotalCalculatedValue() As Double
            Get
                ' This class does not derive the value from the land or improvement values; it
                ' holds only what was read or assigned.
                Return Me.totalCalculatedValueField
            End Get
            Set(ByVal value As Double)
                Me.totalCalculatedValueField = value
                RaisePropertyChanged("TotalCalculatedValue")
            End Set
        End Property
        Private totalCalculatedValueField As Double

        ''' <summary>
        ''' Same pairing as TotalAssessedValueSpecified: TotalCalculatedValue is written only while
        ''' this is True, and it is set True on input only when the element is present.
        ''' </summary>
        <XmlIgnore()>
        Public Property TotalCalculatedValueSpecified() As Boolean
            Get
                Return Me.totalCalculatedValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalCalculatedValueFieldSpecified = value
                RaisePropertyChanged("TotalCalculatedValueSpecified")
            End Set
        End Property
        Private totalCalculatedValueFieldSpecified As Boolean

        ''' <summary>
        ''' The market value of the property.
        ''' </summary>
        Public Property TotalMarketValue() As Double
            Get
                Return Me.totalMarketValueField
            End Get
            Set(ByVal value As Double)
                Me.totalMarketValueField = value
                RaisePropertyChanged("TotalMarketValue")
            End Set
        End Property
        Private totalMarketValueField As Double

        ''' <summary>
        ''' TotalMarketValue is written only while this flag is True. Assigning the value alone
        ''' leaves the flag as it was.
        ''' </summary>
        <XmlIgnore()>
        Public Property TotalMarketValueSpecified() As Boolean
            Get
                Return Me.totalMarketValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalMarketValueFieldSpecified = value
                RaisePropertyChanged("TotalMarketValueSpecified")
            End Set
        End Property
        Private totalMarketValueFieldSpecified As Boolean

        ''' <summary>
        ''' Total land value of the property. Total value of the land.
        ''' </summary>
        Public Property TotalLandValue() As Double
            Get
                Return Me.totalLandValueField
            End Get
            Set(ByVal value As Double)
                Me.totalLandValueField = value
                RaisePropertyChanged("TotalLandValue")
            End Set
        End Property
        Private totalLandValueField As Double

        ''' <summary>
        ''' TotalLandValue is written only while this flag is True. After deserialization, False
        ''' means the element was absent, not that the land value is 0.
        ''' </summary>
        <XmlIgnore()>
        Public Property TotalLandValueSpecified() As Boolean
            Get
                Return Me.totalLandValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalLandValueFieldSpecified = value
                RaisePropertyChanged("TotalLandValueSpecified")
            End Set
        End Property
        Private totalLandValueFieldSpecified As Boolean

        ''' <summary>
        ''' The market land value of the property. Land value of the property according to 
        ''' nearby comparables in the same area.
        ''' </summary>
        Public Property MarketLandValue() As Double
            Get
                Return Me.marketLandValueField
            End Get
            Set(ByVal value As Double)
                Me.marketLandValueField = value
                RaisePropertyChanged("MarketLandValue")
            End Set
        End Property
        Private marketLandValueField As Double

        ''' <summary>
        ''' MarketLandValue is written only while this flag is True. The flag and the value change
        ''' independently, and each raises its own notification.
        ''' </summary>
        <XmlIgnore()>
        Public Property MarketLandValueSpecified() As Boolean
            Get
                Return Me.marketLandValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.marketLandValueFieldSpecified = value
                RaisePropertyChanged("MarketLandValueSpecified")
            End Set
        End Property
        Private marketLandValueFieldSpecified As Boolean

        ''' <summary>
        ''' The value of the property according to the latest tax/assessment roll.
        ''' </summary>
        Public Property AssessedLandValue() As Double
            Get
                Return Me.assessedLandValueField
            End Get
            Set(ByVal value As Double)
                Me.assessedLandValueField = value
                RaisePropertyChanged("AssessedLandValue")
            End Set
        End Property
        Private assessedLandValueField As Double

        ''' <summary>
        ''' AssessedLandValue is written only while this flag is True. After deserialization, False
        ''' means the element was absent.
        ''' </summary>
        <XmlIgnore()>
        Public Property AssessedLandValueSpecified() As Boolean
            Get
                Return Me.assessedLandValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.assessedLandValueFieldSpecified = value
                RaisePropertyChanged("AssessedLandValueSpecified")
            End Set
        End Property
        Private assessedLandValueFieldSpecified As Boolean

        ''' <summary>
        ''' The improvement value of the property. This value is usually the total 
        ''' value of all improvments minus the land value. Total improvement value of the 
        ''' property, including the value of all mortgages on that property.
        ''' </summary>
        Public Property ImprovementValue() As Double
            Get
                Return Me.improvementValueField
            End Get
            Set(ByVal value As Double)
                ' Nothing here checks this value against the land or total values. It is stored
                ' exactly as received.
                Me.improvementValueField = value
                RaisePropertyChanged("ImprovementValue")
            End Set
        End Property
        Private improvementValueField As Double

        ''' <summary>
        ''' ImprovementValue is written only while this flag is True. The flag is set on input only
        ''' when the element is present.
        ''' </summary>
        <XmlIgnore()>
        Public Property ImprovementValueSpecified() As Boolean
            Get
                Return Me.improvementValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.improvementValueFieldSpecified = value
                RaisePropertyChanged("ImprovementValueSpecified")
            End Set
        End Property
        Private improvementValueFieldSpecified As Boolean

        ''' <summary>
        ''' Year the property was assessed. Year the property was last assessed by a governmental agency.
        ''' For property owner's the latest assessment year is relative to the latest tax information available. 
        ''' For buyers and towers the information is not relative to the latest tax year, but may be a year or two older.
        ''' </summary>
        Public Property AssessedYear() As UInteger
            Get
                Return Me.assessedYearField
            End Get
            Set(ByVal value As UInteger)
                ' The year is a plain unsigned number with no range check. Input text that is
                ' negative or not an integer fails deserialization instead of being stored.
                Me.assessedYearField = value
                RaisePropertyChanged("AssessedYear")
            End Set
        End Property
        Private assessedYearField As UInteger

        ''' <summary>
        ''' AssessedYear is written only while this flag is True. With the flag False, a value of 0
        ''' means no year was supplied.
        ''' </summary>
        <XmlIgnore()>
        Public Property AssessedYearSpecified() As Boolean
            Get
                Return Me.assessedYearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.assessedYearFieldSpecified = value
                RaisePropertyChanged("AssessedYearSpecified")
            End Set
        End Property
        Private assessedYearFieldSpecified As Boolean

        ''' <summary>
        ''' Number that indicates the tax group the property falls within.
        ''' </summary>
        Public Property TaxCodeArea() As String
            Get
                Return Me.taxCodeAreaField
            End Get
            Set(ByVal value As String)
                Me.taxCodeAreaField = value
                RaisePropertyChanged("TaxCodeArea")
            End Set
        End Property
        Private taxCodeAreaField As String

        ''' <summary>
        ''' Year in which the tax was billed. Year for which current taxes were billed for.
        ''' </summary>
        Public Property TaxBillingYear() As UInteger
            Get
                Return Me.taxBillingYearField
            End Get
            Set(ByVal value As UInteger)
                ' This year is stored separately from AssessedYear, and the two are never compared
                ' here, so they may differ.
                Me.taxBillingYearField = value
                RaisePropertyChanged("TaxBillingYear")
            End Set
        End Property
        Private taxBillingYearField As UInteger

        ''' <summary>
        ''' TaxBillingYear is written only while this flag is True. With the flag False, a value of
        ''' 0 means no year was supplied.
        ''' </summary>
        <XmlIgnore()>
        Public Property TaxBillingYearSpecified() As Boolean
            Get
                Return Me.taxBillingYearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.taxBillingYearFieldSpecified = value
                RaisePropertyChanged("TaxBillingYearSpecified")
            End Set
        End Property
        Private taxBillingYearFieldSpecified As Boolean

        ''' <summary>
        ''' Homestead exemption status of the property owner if tax information is provided either by 
        ''' state/province statute or owner-occupants have to apply for this benefit by contacting the 
        ''' county tax assessment office issuing the exemption. This is usually for the owne-occupant's 
        ''' primary residence.
        ''' </summary>
        <DefaultValue(TriStateBoolean.Unknown)>
        Public Property HomeSteadExemption() As TriStateBoolean
            Get
                Return Me.homeSteadExemptionField
            End Get
            Set(ByVal value As TriStateBoolean)
                ' This property has no Specified flag. The serializer omits it only when the value
                ' equals Unknown, the declared default. Assigning Unknown back therefore drops the
                ' element from the output, and a reader then receives Unknown from the
                ' constructor.
                Me.homeSteadExemptionField = value
                RaisePropertyChanged("HomeSteadExemption")
            End Set
        End Property
        Private homeSteadExemptionField As TriStateBoolean

        ''' <summary>
        ''' Amount of taxes for the latest tax bill.
        ''' </summary>
        Public Property TaxAmount() As Double
            Get
                Return Me.taxAmountField
            End Get
            Set(ByVal value As Double)
                ' The amount is written only while TaxAmountSpecified is True. Assigning an amount
                ' without the flag is lost on output.
                Me.taxAmountField = value
                RaisePropertyChanged("TaxAmount")
            End Set
        End Property
        Private taxAmountField As Double

        <XmlIgnore()>
        Public Property TaxAmountSpecified() As Boolean
            Get
                Return Me.taxAmountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' On input this is set True only when the TaxAmount element is present, so (0,
                ' True) is a zero tax bill and (0, False) is no tax data.
                Me.taxAmountFieldSpecified = value
                RaisePropertyChanged("TaxAmountSpecified")
            End Set
        End Property
        Private taxAmountFieldSpecified As Boolean

        ''' <summary>
        ''' Percentage that represents the amount the property is improved.
        ''' </summary>
        Public Property PercentImproved() As Double
            Get
                Return Me.percentImprovedField
            End Get
            Set(ByVal value As Double)
                ' The setter accepts any Double; nothing here limits the value to a percentage
                ' range.
                Me.percentImprovedField = value
                RaisePropertyChanged("PercentImproved")
            End Set
        End Property
        Private percentImprovedField As Double

        <XmlIgnore()>
        Public Property PercentImprovedSpecified() As Boolean
            Get
                Return Me.percentImprovedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' PercentImproved is written only while this flag is True. After deserialization,
                ' False means the element was absent.
                Me.percentImprovedFieldSpecified = value
                RaisePropertyChanged("PercentImprovedSpecified")
            End Set
        End Property
        Private percentImprovedFieldSpecified As Boolean

        ''' <summary>
        ''' File number from the county's assessment record.
        ''' number subject property has.
        ''' </summary>
        Public Property AssessmentDocumentNumber() As String
            Get
                Return Me.assessmentDocumentNumberField
            End Get
            Set(ByVal value As String)
                Me.assessmentDocumentNumberField = value
                RaisePropertyChanged("AssessmentDocumentNumber")
            End Set
        End Property
        Private assessmentDocumentNumberField As String

        ''' <summary>
        ''' Date the county recorded the assessment.
        ''' </summary>
        Public Property AssessmentRecordingDate() As [Date]
            Get
                Return Me.assessmentRecordingDateField
            End Get
            Set(ByVal value As [Date])
                ' This date has neither a Specified flag nor a DefaultValue, so it is always
                ' written. If it is never assigned, it serializes as Date.MinValue
                ' (0001-01-01T00:00:00). The Kind of the assigned Date controls the offset that is
                ' written: Utc adds Z, Local adds the local offset, and Unspecified adds none.
                Me.assessmentRecordingDateField = value
                RaisePropertyChanged("AssessmentRecordingDate")
            End Set
        End Property
        Private assessmentRecordingDateField As [Date]

        ''' <summary>
        ''' Handlers run synchronously on the thread that calls the setter. Deserialization goes
        ''' through the setters, so handlers attached to an instance being filled fire once for each
        ''' element read.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so every setter works with no
        ''' listeners. This method is Protected so a derived class can raise notifications for its
        ''' own properties with the same sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
