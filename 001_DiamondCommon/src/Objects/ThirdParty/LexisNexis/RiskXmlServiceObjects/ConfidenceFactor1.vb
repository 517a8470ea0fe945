' Holds a set of unsigned 32-bit numbers, each paired with a Boolean flag, so XmlSerializer can
' read the object from XML and write it back, and so bound views are told about each edit. Data
' enters in one of two ways: the serializer builds an instance and fills it through the public
' setters, or calling code assigns values and flags itself before serializing. Each setter stores
' into its private field and then calls RaisePropertyChanged, which raises PropertyChanged with
' the property's name. A value is written out only while its companion flag is True, so callers
' must set both halves of a pair.
Imports System.ComponentModel
Imports System.Xml.Serialization
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' These attributes bind the type to the urn:lnrisk XML namespace for serialization. They mark it
''' Serializable, so runtime serializers copy the private fields, flags included. They make the
''' debugger step over these accessors rather than into them, and make the designer open the file as
''' code. No constructor is declared, so Visual Basic supplies the public parameterless one that
''' XmlSerializer needs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ConfidenceFactor1
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing store for Acres. As a UInt32 it holds 0 through 4,294,967,295 and starts at 0. A
    ''' plain 0 cannot tell "sent as zero" from "never sent"; the flag declared next carries that
    ''' difference.
    ''' </summary>
    Private acresField As UInt32
    
    ''' <summary>
    ''' Presence flag for acresField, starting False. A new instance therefore emits no Acres
    ''' element even though acresField already holds 0. Each value field below is followed by a flag
    ''' of this same shape, and the property names match the serializer's XSpecified naming
    ''' convention.
    ''' </summary>
    Private acresFieldSpecified As Boolean
    
    Private airConditioningTypeCodeField As UInt32
    
    Private airConditioningTypeCodeFieldSpecified As Boolean
    
    Private apnNumberField As UInt32
    
    Private apnNumberFieldSpecified As Boolean
    
    Private assessedLandValueField As UInt32
    
    Private assessedLandValueFieldSpecified As Boolean
    
    Private assessedYearField As UInt32
    
    Private assessedYearFieldSpecified As Boolean
    
    Private assessmentDocumentNumberField As UInt32
    
    Private assessmentDocumentNumberFieldSpecified As Boolean
    
    ''' <summary>
    ''' Despite the date-like name, this is a plain number. The serializer writes it as decimal
    ''' digits and reads it back the same way, with no date parsing or formatting in between.
    ''' </summary>
    Private assessmentRecordingDateField As UInt32
    
    Private assessmentRecordingDateFieldSpecified As Boolean
    
    Private basementFinishTypeField As UInt32
    
    Private basementFinishTypeFieldSpecified As Boolean
    
    Private basementSquareFootageField As UInt32
    
    Private basementSquareFootageFieldSpecified As Boolean
    
    Private blockNumberField As UInt32
    
    Private blockNumberFieldSpecified As Boolean
    
    Private buildingSquareFootageField As UInt32
    
    Private buildingSquareFootageFieldSpecified As Boolean
    
    Private censusTractField As UInt32
    
    Private censusTractFieldSpecified As Boolean
    
    Private constructionTypeField As UInt32
    
    Private constructionTypeFieldSpecified As Boolean
    
    Private countyField As UInt32
    
    Private countyFieldSpecified As Boolean
    
    Private effectiveYearBuiltField As UInt32
    
    Private effectiveYearBuiltFieldSpecified As Boolean
    
    Private exteriorWallTypeField As UInt32
    
    Private exteriorWallTypeFieldSpecified As Boolean
    
    Private fipsCodeField As UInt32
    
    Private fipsCodeFieldSpecified As Boolean
    
    Private fireplaceIndicatorField As UInt32
    
    Private fireplaceIndicatorFieldSpecified As Boolean
    
    Private fireplaceTypeField As UInt32
    
    Private fireplaceTypeFieldSpecified As Boolean
    
    Private floodZonePanelNumberField As UInt32
    
    Private floodZonePanelNumberFieldSpecified As Boolean
    
    Private floorTypeField As UInt32
    
    Private floorTypeFieldSpecified As Boolean
    
    Private foundationTypeField As UInt32
    
    Private foundationTypeFieldSpecified As Boolean
    
    Private frameTypeField As UInt32
    
    Private frameTypeFieldSpecified As Boolean
    
    Private fuelTypeField As UInt32
    
    Private fuelTypeFieldSpecified As Boolean
    
    Private garageCarportTypeField As UInt32
    
    Private garageCarportTypeFieldSpecified As Boolean
    
    Private garageSquareFootageField As UInt32
    
    Private garageSquareFootageFieldSpecified As Boolean
    
    Private groundFloorSquareFootageField As UInt32
    
    Private groundFloorSquareFootageFieldSpecified As Boolean
    
    Private heatingTypeField As UInt32
    
    Private heatingTypeFieldSpecified As Boolean
    
    Private homesteadExemptionIndicatorField As UInt32
    
    Private homesteadExemptionIndicatorFieldSpecified As Boolean
    
    Private improvementValueField As UInt32
    
    Private improvementValueFieldSpecified As Boolean
    
    Private landUseCodeField As UInt32
    
    Private landUseCodeFieldSpecified As Boolean
    
    Private latitudeField As UInt32
    
    Private latitudeFieldSpecified As Boolean
    
    Private livingAreaSquareFootageField As UInt32
    
    Private livingAreaSquareFootageFieldSpecified As Boolean
    
    Private locationOfInfluenceCodeField As UInt32
    
    Private locationOfInfluenceCodeFieldSpecified As Boolean
    
    Private longitudeField As UInt32
    
    Private longitudeFieldSpecified As Boolean
    
    Private lotDepthFootageField As UInt32
    
    Private lotDepthFootageFieldSpecified As Boolean
    
    Private lotFrontFootageField As UInt32
    
    Private lotFrontFootageFieldSpecified As Boolean
    
    Private lotNumberField As UInt32
    
    Private lotNumberFieldSpecified As Boolean
    
    Private lotSizeField As UInt32
    
    Private lotSizeFieldSpecified As Boolean
    
    Private marketLandValueField As UInt32
    
    Private marketLandValueFieldSpecified As Boolean
    
    ''' <summary>
    ''' Despite the name, this holds a UInt32 rather than text. Incoming XML for it must be digits
    ''' that fit the unsigned 32-bit range, or reading the document fails.
    ''' </summary>
    Private municipalityNameField As UInt32
    
    Private municipalityNameFieldSpecified As Boolean
    
    Private numberOfBathFixturesField As UInt32
    
    Private numberOfBathFixturesFieldSpecified As Boolean
    
    Private numberOfBathsField As UInt32
    
    Private numberOfBathsFieldSpecified As Boolean
    
    Private numberOfBedroomsField As UInt32
    
    Private numberOfBedroomsFieldSpecified As Boolean
    
    Private numberOfFireplacesField As UInt32
    
    Private numberOfFireplacesFieldSpecified As Boolean
    
    Private numberOfFullBathsField As UInt32
    
    Private numberOfFullBathsFieldSpecified As Boolean
    
    Private numberOfHalfBathsField As UInt32
    
    Private numberOfHalfBathsFieldSpecified As Boolean
    
    Private numberOfRoomsField As UInt32
    
    Private numberOfRoomsFieldSpecified As Boolean
    
    Private numberOfStoriesField As UInt32
    
    Private numberOfStoriesFieldSpecified As Boolean
    
    Private numberOfUnitsField As UInt32
    
    Private numberOfUnitsFieldSpecified As Boolean
    
    Private parkingTypeField As UInt32
    
    Private parkingTypeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing restricts this to 0 through 100. Any value up to 4,294,967,295 is stored by the
    ''' setter and written unchanged by the serializer.
    ''' </summary>
    Private percentImprovedField As UInt32
    
    Private percentImprovedFieldSpecified As Boolean
    
    Private poolIndicatorField As UInt32
    
    Private poolIndicatorFieldSpecified As Boolean
    
    Private poolTypeField As UInt32
    
    Private poolTypeFieldSpecified As Boolean
    
    Private propertyTypeCodeField As UInt32
    
    Private propertyTypeCodeFieldSpecified As Boolean
    
    Private qualityOfStructureCodeField As UInt32
    
    Private qualityOfStructureCodeFieldSpecified As Boolean
    
    Private rangeField As UInt32
    
    Private rangeFieldSpecified As Boolean
    
    Private roofCoverTypeField As UInt32
    
    Private roofCoverTypeFieldSpecified As Boolean
    
    Private roofTypeField As UInt32
    
    Private roofTypeFieldSpecified As Boolean
    
    Private sewerTypeField As UInt32
    
    Private sewerTypeFieldSpecified As Boolean
    
    Private storiesTypeField As UInt32
    
    Private storiesTypeFieldSpecified As Boolean
    
    Private styleTypeField As UInt32
    
    Private styleTypeFieldSpecified As Boolean
    
    Private subdivisionNameField As UInt32
    
    Private subdivisionNameFieldSpecified As Boolean
    
    Private taxAmountField As UInt32
    
    Private taxAmountFieldSpecified As Boolean
    
    Private taxBillingYearField As UInt32
    
    Private taxBillingYearFieldSpecified As Boolean
    
    Private totalAssessedValueField As UInt32
    
    Private totalAssessedValueFieldSpecified As Boolean
    
    Private totalCalculatedValueField As UInt32
    
    Private totalCalculatedValueFieldSpecified As Boolean
    
    Private totalLandValueField As UInt32
    
    Private totalLandValueFieldSpecified As Boolean
    
    Private totalMarketValueField As UInt32
    
    Private totalMarketValueFieldSpecified As Boolean
    
    Private townshipNameField As UInt32
    
    Private townshipNameFieldSpecified As Boolean
    
    Private waterTypeField As UInt32
    
    Private waterTypeFieldSpecified As Boolean
    
    Private yearBuiltField As UInt32
    
    Private yearBuiltFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is the last value/flag pair. No field has an initializer, so only the setters, the
    ''' serializer, or a runtime copy ever move them away from 0 and False.
    ''' </summary>
    Private zoningDescriptionField As UInt32
    
    Private zoningDescriptionFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Acres() As UInt32
        Get
            ' Returns the stored number directly, with no computing or defaulting. Because UInt32
            ' is a value type, changing the returned value never changes this object.
            Return Me.acresField
        End Get
        Set
            ' The store happens before the notification. A handler that reads Acres inside its
            ' callback therefore sees the new value; with these two lines swapped it would see the
            ' old one.
            Me.acresField = value
            ' The literal must match the property name exactly. Binding code compares it with the
            ' property it watches, so renaming the property without editing this string silently
            ' stops updates from reaching views.
            Me.RaisePropertyChanged("Acres")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AcresSpecified() As Boolean
        Get
            ' XmlSerializer reads this flag while writing. When it returns False the Acres element
            ' is left out entirely; when True, Acres is written even if it holds 0.
            Return Me.acresFieldSpecified
        End Get
        Set
            ' Storing the flag does not touch acresField. Setting it to True on a new instance
            ' therefore writes an Acres element containing 0.
            Me.acresFieldSpecified = value
            ' Flag changes are reported under their own name, "AcresSpecified", and not as
            ' "Acres". A view that watches only Acres is not told when the element's presence
            ' toggles.
            Me.RaisePropertyChanged("AcresSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AirConditioningTypeCode() As UInt32
        Get
            ' On reading, XML containing an AirConditioningTypeCode element with text 7 causes the
            ' serializer to set this property to 7 and the flag to True. XML without the element
            ' leaves them at 0 and False.
            Return Me.airConditioningTypeCodeField
        End Get
        Set
            ' Assigning a value here leaves AirConditioningTypeCodeSpecified as it was. Setting 3
            ' while the flag is False still writes nothing for this member.
            Me.airConditioningTypeCodeField = value
            Me.RaisePropertyChanged("AirConditioningTypeCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AirConditioningTypeCodeSpecified() As Boolean
        Get
            Return Me.airConditioningTypeCodeFieldSpecified
        End Get
        Set
            ' Setting the flag back to False drops the element from output but keeps the stored
            ' number. Turning it on again later emits that earlier value.
            Me.airConditioningTypeCodeFieldSpecified = value
            Me.RaisePropertyChanged("AirConditioningTypeCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ApnNumber() As UInt32
        Get
            ' Until a setter or the serializer stores something, this returns 0, the default for a
            ' UInt32 field.
            Return Me.apnNumberField
        End Get
        Set
            Me.apnNumberField = value
            ' The event is raised on every assignment, even when the new value equals the stored
            ' one. Assigning 5 twice raises two notifications, because nothing compares old and
            ' new values first.
            Me.RaisePropertyChanged("ApnNumber")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApnNumberSpecified() As Boolean
        Get
            Return Me.apnNumberFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps the flag itself out of the XML. The serializer still pairs it with
            ' ApnNumber through the XSpecified naming rule and uses it to decide whether ApnNumber
            ' is written.
            Me.apnNumberFieldSpecified = value
            Me.RaisePropertyChanged("ApnNumberSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AssessedLandValue() As UInt32
        Get
            Return Me.assessedLandValueField
        End Get
        Set
            Me.assessedLandValueField = value
            ' RaiseEvent calls handlers synchronously. An exception thrown by a handler leaves
            ' this setter after assessedLandValueField has already been changed, so the new value
            ' stays stored.
            Me.RaisePropertyChanged("AssessedLandValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AssessedLandValueSpecified() As Boolean
        Get
            Return Me.assessedLandValueFieldSpecified
        End Get
        Set
            Me.assessedLandValueFieldSpecified = value
            Me.RaisePropertyChanged("AssessedLandValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AssessedYear() As UInt32
        Get
            Return Me.assessedYearField
        End Get
        Set
            ' The serializer builds the object itself during reading, so nothing has subscribed
            ' yet. The notifications raised while an instance is being filled reach no handler.
            Me.assessedYearField = value
            Me.RaisePropertyChanged("AssessedYear")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AssessedYearSpecified() As Boolean
        Get
            Return Me.assessedYearFieldSpecified
        End Get
        Set
            ' Reading an AssessedYear element whose text is 0 sets this flag to True. Zero that
            ' was sent is therefore kept apart from a missing element, which leaves the flag
            ' False.
            Me.assessedYearFieldSpecified = value
            Me.RaisePropertyChanged("AssessedYearSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AssessmentDocumentNumber() As UInt32
        Get
            Return Me.assessmentDocumentNumberField
        End Get
        Set
            Me.assessmentDocumentNumberField = value
            ' When several handlers are attached they run one after another, in the order they
            ' subscribed, before this setter returns.
            Me.RaisePropertyChanged("AssessmentDocumentNumber")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AssessmentDocumentNumberSpecified() As Boolean
        Get
            Return Me.assessmentDocumentNumberFieldSpecified
        End Get
        Set
            Me.assessmentDocumentNumberFieldSpecified = value
            Me.RaisePropertyChanged("AssessmentDocumentNumberSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AssessmentRecordingDate() As UInt32
        Get
            Return Me.assessmentRecordingDateField
        End Get
        Set
            Me.assessmentRecordingDateField = value
            ' When nothing is subscribed, the raise costs only the null check inside RaiseEvent,
            ' so bulk assignment on an unobserved instance stays cheap.
            Me.RaisePropertyChanged("AssessmentRecordingDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AssessmentRecordingDateSpecified() As Boolean
        Get
            Return Me.assessmentRecordingDateFieldSpecified
        End Get
        Set
            Me.assessmentRecordingDateFieldSpecified = value
            ' A True flag with a stored 0 round-trips exactly. Writing emits the element with 0,
            ' and reading it back restores 0 and True.
            Me.RaisePropertyChanged("AssessmentRecordingDateSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property BasementFinishType() As UInt32
        Get
            Return Me.basementFinishTypeField
        End Get
        Set
            ' A handler that assigns BasementFinishType again from inside its callback re-enters
            ' this setter and raises again. Nothing breaks this cycle, so handlers must not write
            ' the property they are observing.
            Me.basementFinishTypeField = value
            Me.RaisePropertyChanged("BasementFinishType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BasementFinishTypeSpecified() As Boolean
        Get
            Return Me.basementFinishTypeFieldSpecified
        End Get
        Set
            Me.basementFinishTypeFieldSpecified = value
            Me.RaisePropertyChanged("BasementFinishTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property BasementSquareFootage() As UInt32
        Get
            Return Me.basementSquareFootageField
        End Get
        Set
            ' The value is checked only by its type. Arithmetic such as 4294967000 + 500 done in
            ' UInt32 before assignment throws OverflowException under Visual Basic's default
            ' overflow checks, so the setter is never reached.
            Me.basementSquareFootageField = value
            Me.RaisePropertyChanged("BasementSquareFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BasementSquareFootageSpecified() As Boolean
        Get
            Return Me.basementSquareFootageFieldSpecified
        End Get
        Set
            Me.basementSquareFootageFieldSpecified = value
            Me.RaisePropertyChanged("BasementSquareFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property BlockNumber() As UInt32
        Get
            Return Me.blockNumberField
        End Get
        Set
            ' Zero is a real payload here. BlockNumber = 0 with BlockNumberSpecified = True writes
            ' a BlockNumber element with text 0.
            Me.blockNumberField = value
            Me.RaisePropertyChanged("BlockNumber")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BlockNumberSpecified() As Boolean
        Get
            Return Me.blockNumberFieldSpecified
        End Get
        Set
            ' For example, setting BlockNumber to 12 and then this flag to True writes the element
            ' with 12. Setting the flag to False afterwards removes the element, and BlockNumber
            ' still returns 12.
            Me.blockNumberFieldSpecified = value
            Me.RaisePropertyChanged("BlockNumberSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property BuildingSquareFootage() As UInt32
        Get
            Return Me.buildingSquareFootageField
        End Get
        Set
            ' Storing and notifying are the setter's only work. There is no validation, so every
            ' UInt32 value, including 0 and 4,294,967,295, is accepted.
            Me.buildingSquareFootageField = value
            Me.RaisePropertyChanged("BuildingSquareFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BuildingSquareFootageSpecified() As Boolean
        Get
            Return Me.buildingSquareFootageFieldSpecified
        End Get
        Set
            Me.buildingSquareFootageFieldSpecified = value
            Me.RaisePropertyChanged("BuildingSquareFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property CensusTract() As UInt32
        Get
            Return Me.censusTractField
        End Get
        Set
            ' Callers can set value and flag in either order, since neither setter reads the other
            ' field. The final state is what the serializer sees when it writes.
            Me.censusTractField = value
            Me.RaisePropertyChanged("CensusTract")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CensusTractSpecified() As Boolean
        Get
            Return Me.censusTractFieldSpecified
        End Get
        Set
            Me.censusTractFieldSpecified = value
            Me.RaisePropertyChanged("CensusTractSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ConstructionType() As UInt32
        Get
            Return Me.constructionTypeField
        End Get
        Set
            ' The stored number goes out as-is. Codes are neither mapped nor looked up here, so
            ' any meaning given to a code value lies with the code that reads it.
            Me.constructionTypeField = value
            Me.RaisePropertyChanged("ConstructionType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ConstructionTypeSpecified() As Boolean
        Get
            Return Me.constructionTypeFieldSpecified
        End Get
        Set
            Me.constructionTypeFieldSpecified = value
            Me.RaisePropertyChanged("ConstructionTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property County() As UInt32
        Get
            Return Me.countyField
        End Get
        Set
            ' Each assignment raises one PropertyChanged event named "County"; CountySpecified is
            ' unaffected.
            Me.countyField = value
            Me.RaisePropertyChanged("County")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountySpecified() As Boolean
        Get
            Return Me.countyFieldSpecified
        End Get
        Set
            ' A view can bind to this flag to show or hide an input for County. The separate
            ' "CountySpecified" notification keeps that toggle independent of edits to the number.
            Me.countyFieldSpecified = value
            Me.RaisePropertyChanged("CountySpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property EffectiveYearBuilt() As UInt32
        Get
            Return Me.effectiveYearBuiltField
        End Get
        Set
            ' Two properties stored side by side are not compared. EffectiveYearBuilt can be
            ' smaller or larger than YearBuilt, and both setters accept the values as given.
            Me.effectiveYearBuiltField = value
            Me.RaisePropertyChanged("EffectiveYearBuilt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EffectiveYearBuiltSpecified() As Boolean
        Get
            Return Me.effectiveYearBuiltFieldSpecified
        End Get
        Set
            Me.effectiveYearBuiltFieldSpecified = value
            Me.RaisePropertyChanged("EffectiveYearBuiltSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ExteriorWallType() As UInt32
        Get
            Return Me.exteriorWallTypeField
        End Get
        Set
            Me.exteriorWallTypeField = value
            Me.RaisePropertyChanged("ExteriorWallType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExteriorWallTypeSpecified() As Boolean
        Get
            Return Me.exteriorWallTypeFieldSpecified
        End Get
        Set
            Me.exteriorWallTypeFieldSpecified = value
            Me.RaisePropertyChanged("ExteriorWallTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FipsCode() As UInt32
        Get
            Return Me.fipsCodeField
        End Get
        Set
            ' Values are unsigned, so negative text in incoming XML, such as -1, does not parse
            ' and deserialization fails instead of storing a number.
            Me.fipsCodeField = value
            Me.RaisePropertyChanged("FipsCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FipsCodeSpecified() As Boolean
        Get
            Return Me.fipsCodeFieldSpecified
        End Get
        Set
            Me.fipsCodeFieldSpecified = value
            Me.RaisePropertyChanged("FipsCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FireplaceIndicator() As UInt32
        Get
            Return Me.fireplaceIndicatorField
        End Get
        Set
            ' Nothing restricts this to 0 and 1. Storing 2 is accepted and written as 2.
            Me.fireplaceIndicatorField = value
            Me.RaisePropertyChanged("FireplaceIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FireplaceIndicatorSpecified() As Boolean
        Get
            Return Me.fireplaceIndicatorFieldSpecified
        End Get
        Set
            Me.fireplaceIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("FireplaceIndicatorSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FireplaceType() As UInt32
        Get
            Return Me.fireplaceTypeField
        End Get
        Set
            Me.fireplaceTypeField = value
            Me.RaisePropertyChanged("FireplaceType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FireplaceTypeSpecified() As Boolean
        Get
            Return Me.fireplaceTypeFieldSpecified
        End Get
        Set
            Me.fireplaceTypeFieldSpecified = value
            Me.RaisePropertyChanged("FireplaceTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FloodZonePanelNumber() As UInt32
        Get
            Return Me.floodZonePanelNumberField
        End Get
        Set
            ' Leading zeros are not kept. Reading the text 0050 stores 50, and writing then emits
            ' 50, because only the numeric value survives in the UInt32.
            Me.floodZonePanelNumberField = value
            Me.RaisePropertyChanged("FloodZonePanelNumber")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FloodZonePanelNumberSpecified() As Boolean
        Get
            Return Me.floodZonePanelNumberFieldSpecified
        End Get
        Set
            Me.floodZonePanelNumberFieldSpecified = value
            Me.RaisePropertyChanged("FloodZonePanelNumberSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FloorType() As UInt32
        Get
            Return Me.floorTypeField
        End Get
        Set
            ' Handlers receive Me as sender. A handler shared across several instances can use the
            ' sender to tell which object's FloorType changed.
            Me.floorTypeField = value
            Me.RaisePropertyChanged("FloorType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FloorTypeSpecified() As Boolean
        Get
            Return Me.floorTypeFieldSpecified
        End Get
        Set
            Me.floorTypeFieldSpecified = value
            Me.RaisePropertyChanged("FloorTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FoundationType() As UInt32
        Get
            Return Me.foundationTypeField
        End Get
        Set
            ' The property name in the event arguments comes from this literal, not from
            ' reflection. A handler that switches on e.PropertyName must use "FoundationType"
            ' exactly.
            Me.foundationTypeField = value
            Me.RaisePropertyChanged("FoundationType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FoundationTypeSpecified() As Boolean
        Get
            Return Me.foundationTypeFieldSpecified
        End Get
        Set
            Me.foundationTypeFieldSpecified = value
            Me.RaisePropertyChanged("FoundationTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FrameType() As UInt32
        Get
            Return Me.frameTypeField
        End Get
        Set
            ' The event reports only the name; PropertyChangedEventArgs has no old or new value. A
            ' handler that needs the new value calls the getter, which already returns it, since
            ' the store came first.
            Me.frameTypeField = value
            Me.RaisePropertyChanged("FrameType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FrameTypeSpecified() As Boolean
        Get
            Return Me.frameTypeFieldSpecified
        End Get
        Set
            Me.frameTypeFieldSpecified = value
            Me.RaisePropertyChanged("FrameTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FuelType() As UInt32
        Get
            Return Me.fuelTypeField
        End Get
        Set
            ' Each call allocates a new PropertyChangedEventArgs inside RaisePropertyChanged, so
            ' handlers may keep the arguments object without it being reused.
            Me.fuelTypeField = value
            Me.RaisePropertyChanged("FuelType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FuelTypeSpecified() As Boolean
        Get
            Return Me.fuelTypeFieldSpecified
        End Get
        Set
            Me.fuelTypeFieldSpecified = value
            Me.RaisePropertyChanged("FuelTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property GarageCarportType() As UInt32
        Get
            Return Me.garageCarportTypeField
        End Get
        Set
            ' One call to this setter raises exactly one event, named "GarageCarportType". A
            ' caller that also sets the flag sees two events in total.
            Me.garageCarportTypeField = value
            Me.RaisePropertyChanged("GarageCarportType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GarageCarportTypeSpecified() As Boolean
        Get
            Return Me.garageCarportTypeFieldSpecified
        End Get
        Set
            Me.garageCarportTypeFieldSpecified = value
            Me.RaisePropertyChanged("GarageCarportTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property GarageSquareFootage() As UInt32
        Get
            Return Me.garageSquareFootageField
        End Get
        Set
            ' For example, setting GarageSquareFootage to 400 while GarageSquareFootageSpecified
            ' stays False produces XML with no GarageSquareFootage element, and a reader of that
            ' XML gets 0.
            Me.garageSquareFootageField = value
            Me.RaisePropertyChanged("GarageSquareFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GarageSquareFootageSpecified() As Boolean
        Get
            Return Me.garageSquareFootageFieldSpecified
        End Get
        Set
            Me.garageSquareFootageFieldSpecified = value
            Me.RaisePropertyChanged("GarageSquareFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property GroundFloorSquareFootage() As UInt32
        Get
            Return Me.groundFloorSquareFootageField
        End Get
        Set
            ' Values from different members are not cross-checked. A GroundFloorSquareFootage
            ' larger than BuildingSquareFootage is stored and written without complaint.
            Me.groundFloorSquareFootageField = value
            Me.RaisePropertyChanged("GroundFloorSquareFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GroundFloorSquareFootageSpecified() As Boolean
        Get
            Return Me.groundFloorSquareFootageFieldSpecified
        End Get
        Set
            Me.groundFloorSquareFootageFieldSpecified = value
            Me.RaisePropertyChanged("GroundFloorSquareFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property HeatingType() As UInt32
        Get
            Return Me.heatingTypeField
        End Get
        Set
            ' With a handler attached, assigning HeatingType inside a loop raises once per pass,
            ' whether or not the value changed.
            Me.heatingTypeField = value
            Me.RaisePropertyChanged("HeatingType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HeatingTypeSpecified() As Boolean
        Get
            Return Me.heatingTypeFieldSpecified
        End Get
        Set
            Me.heatingTypeFieldSpecified = value
            Me.RaisePropertyChanged("HeatingTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property HomesteadExemptionIndicator() As UInt32
        Get
            Return Me.homesteadExemptionIndicatorField
        End Get
        Set
            ' Like the other indicators, this stores any unsigned number. The setter does not
            ' limit it to a yes/no range.
            Me.homesteadExemptionIndicatorField = value
            Me.RaisePropertyChanged("HomesteadExemptionIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HomesteadExemptionIndicatorSpecified() As Boolean
        Get
            Return Me.homesteadExemptionIndicatorFieldSpecified
        End Get
        Set
            Me.homesteadExemptionIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("HomesteadExemptionIndicatorSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImprovementValue() As UInt32
        Get
            Return Me.improvementValueField
        End Get
        Set
            ' Incoming text with surrounding whitespace, such as " 1200 ", is trimmed by the XML
            ' number parse and stored as 1200.
            Me.improvementValueField = value
            Me.RaisePropertyChanged("ImprovementValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ImprovementValueSpecified() As Boolean
        Get
            Return Me.improvementValueFieldSpecified
        End Get
        Set
            Me.improvementValueFieldSpecified = value
            Me.RaisePropertyChanged("ImprovementValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LandUseCode() As UInt32
        Get
            Return Me.landUseCodeField
        End Get
        Set
            ' Codes are held as numbers, so a textual code with letters in incoming XML fails to
            ' parse rather than being stored.
            Me.landUseCodeField = value
            Me.RaisePropertyChanged("LandUseCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LandUseCodeSpecified() As Boolean
        Get
            Return Me.landUseCodeFieldSpecified
        End Get
        Set
            Me.landUseCodeFieldSpecified = value
            Me.RaisePropertyChanged("LandUseCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Latitude() As UInt32
        Get
            Return Me.latitudeField
        End Get
        Set
            ' The stored value is a whole unsigned number. Nothing here scales, offsets, or
            ' converts it when reading or writing.
            Me.latitudeField = value
            Me.RaisePropertyChanged("Latitude")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LatitudeSpecified() As Boolean
        Get
            Return Me.latitudeFieldSpecified
        End Get
        Set
            Me.latitudeFieldSpecified = value
            Me.RaisePropertyChanged("LatitudeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LivingAreaSquareFootage() As UInt32
        Get
            Return Me.livingAreaSquareFootageField
        End Get
        Set
            ' Living area, ground floor, basement and building totals are separate fields. Setting
            ' one never updates or checks the others.
            Me.livingAreaSquareFootageField = value
            Me.RaisePropertyChanged("LivingAreaSquareFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LivingAreaSquareFootageSpecified() As Boolean
        Get
            Return Me.livingAreaSquareFootageFieldSpecified
        End Get
        Set
            Me.livingAreaSquareFootageFieldSpecified = value
            Me.RaisePropertyChanged("LivingAreaSquareFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LocationOfInfluenceCode() As UInt32
        Get
            Return Me.locationOfInfluenceCodeField
        End Get
        Set
            ' A change here notifies under "LocationOfInfluenceCode" only. Views bound to other
            ' members of this object are not refreshed by it.
            Me.locationOfInfluenceCodeField = value
            Me.RaisePropertyChanged("LocationOfInfluenceCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LocationOfInfluenceCodeSpecified() As Boolean
        Get
            Return Me.locationOfInfluenceCodeFieldSpecified
        End Get
        Set
            Me.locationOfInfluenceCodeFieldSpecified = value
            Me.RaisePropertyChanged("LocationOfInfluenceCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Longitude() As UInt32
        Get
            Return Me.longitudeField
        End Get
        Set
            ' Incoming values above 4,294,967,295 do not fit a UInt32. Reading fails for the whole
            ' document rather than clamping or truncating the number.
            Me.longitudeField = value
            Me.RaisePropertyChanged("Longitude")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LongitudeSpecified() As Boolean
        Get
            Return Me.longitudeFieldSpecified
        End Get
        Set
            Me.longitudeFieldSpecified = value
            Me.RaisePropertyChanged("LongitudeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LotDepthFootage() As UInt32
        Get
            Return Me.lotDepthFootageField
        End Get
        Set
            ' Both lot dimensions are independent UInt32s. A stored depth of 0 with its flag True
            ' is written as 0 and is not treated as missing.
            Me.lotDepthFootageField = value
            Me.RaisePropertyChanged("LotDepthFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LotDepthFootageSpecified() As Boolean
        Get
            Return Me.lotDepthFootageFieldSpecified
        End Get
        Set
            Me.lotDepthFootageFieldSpecified = value
            Me.RaisePropertyChanged("LotDepthFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LotFrontFootage() As UInt32
        Get
            Return Me.lotFrontFootageField
        End Get
        Set
            ' Changing LotFrontFootage and then LotDepthFootage raises two separate events. No
            ' combined notification groups the two edits.
            Me.lotFrontFootageField = value
            Me.RaisePropertyChanged("LotFrontFootage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LotFrontFootageSpecified() As Boolean
        Get
            Return Me.lotFrontFootageFieldSpecified
        End Get
        Set
            Me.lotFrontFootageFieldSpecified = value
            Me.RaisePropertyChanged("LotFrontFootageSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LotNumber() As UInt32
        Get
            Return Me.lotNumberField
        End Get
        Set
            ' Identifiers held here keep only their numeric value. An incoming value such as 007
            ' comes back as 7 on the next write.
            Me.lotNumberField = value
            Me.RaisePropertyChanged("LotNumber")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LotNumberSpecified() As Boolean
        Get
            Return Me.lotNumberFieldSpecified
        End Get
        Set
            Me.lotNumberFieldSpecified = value
            Me.RaisePropertyChanged("LotNumberSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LotSize() As UInt32
        Get
            Return Me.lotSizeField
        End Get
        Set
            ' Text with a decimal point, such as 0.25, does not parse as UInt32. Reading the
            ' document fails instead of rounding to a whole number.
            Me.lotSizeField = value
            Me.RaisePropertyChanged("LotSize")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LotSizeSpecified() As Boolean
        Get
            Return Me.lotSizeFieldSpecified
        End Get
        Set
            Me.lotSizeFieldSpecified = value
            Me.RaisePropertyChanged("LotSizeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property MarketLandValue() As UInt32
        Get
            Return Me.marketLandValueField
        End Get
        Set
            ' Monetary-looking values here are whole numbers only. Any cents in incoming XML make
            ' the number fail to parse.
            Me.marketLandValueField = value
            Me.RaisePropertyChanged("MarketLandValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MarketLandValueSpecified() As Boolean
        Get
            Return Me.marketLandValueFieldSpecified
        End Get
        Set
            Me.marketLandValueFieldSpecified = value
            Me.RaisePropertyChanged("MarketLandValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property MunicipalityName() As UInt32
        Get
            Return Me.municipalityNameField
        End Get
        Set
            ' An XML element for this member must contain digits. Text such as a place name fails
            ' the UInt32 parse and stops deserialization.
            Me.municipalityNameField = value
            Me.RaisePropertyChanged("MunicipalityName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MunicipalityNameSpecified() As Boolean
        Get
            Return Me.municipalityNameFieldSpecified
        End Get
        Set
            Me.municipalityNameFieldSpecified = value
            Me.RaisePropertyChanged("MunicipalityNameSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfBathFixtures() As UInt32
        Get
            Return Me.numberOfBathFixturesField
        End Get
        Set
            ' Setting NumberOfBathFixtures to 0 with its flag True writes an explicit 0. Leaving
            ' the flag False omits the element, so a reader can tell the two apart.
            Me.numberOfBathFixturesField = value
            Me.RaisePropertyChanged("NumberOfBathFixtures")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfBathFixturesSpecified() As Boolean
        Get
            Return Me.numberOfBathFixturesFieldSpecified
        End Get
        Set
            Me.numberOfBathFixturesFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfBathFixturesSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfBaths() As UInt32
        Get
            Return Me.numberOfBathsField
        End Get
        Set
            ' NumberOfBaths is a whole count, so a fractional count in incoming XML, such as 2.5,
            ' does not parse and deserialization fails.
            Me.numberOfBathsField = value
            Me.RaisePropertyChanged("NumberOfBaths")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfBathsSpecified() As Boolean
        Get
            Return Me.numberOfBathsFieldSpecified
        End Get
        Set
            Me.numberOfBathsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfBathsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfBedrooms() As UInt32
        Get
            Return Me.numberOfBedroomsField
        End Get
        Set
            ' NumberOfBedrooms is not compared with NumberOfRooms. A bedroom count above the room
            ' count is stored as given.
            Me.numberOfBedroomsField = value
            Me.RaisePropertyChanged("NumberOfBedrooms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfBedroomsSpecified() As Boolean
        Get
            Return Me.numberOfBedroomsFieldSpecified
        End Get
        Set
            Me.numberOfBedroomsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfBedroomsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfFireplaces() As UInt32
        Get
            Return Me.numberOfFireplacesField
        End Get
        Set
            ' FireplaceIndicator and NumberOfFireplaces are stored independently. Setting a count
            ' of 3 does not set or check the indicator.
            Me.numberOfFireplacesField = value
            Me.RaisePropertyChanged("NumberOfFireplaces")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfFireplacesSpecified() As Boolean
        Get
            Return Me.numberOfFireplacesFieldSpecified
        End Get
        Set
            Me.numberOfFireplacesFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfFireplacesSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfFullBaths() As UInt32
        Get
            Return Me.numberOfFullBathsField
        End Get
        Set
            ' No relation is enforced among NumberOfFullBaths, NumberOfHalfBaths and
            ' NumberOfBaths. For example, 2 full and 1 half alongside a total of 9 are all
            ' accepted and written.
            Me.numberOfFullBathsField = value
            Me.RaisePropertyChanged("NumberOfFullBaths")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfFullBathsSpecified() As Boolean
        Get
            Return Me.numberOfFullBathsFieldSpecified
        End Get
        Set
            Me.numberOfFullBathsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfFullBathsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfHalfBaths() As UInt32
        Get
            Return Me.numberOfHalfBathsField
        End Get
        Set
            ' The setter publishes no event for NumberOfBaths when this value changes, even though
            ' the two are related by name. Views showing totals must watch each member they
            ' display.
            Me.numberOfHalfBathsField = value
            Me.RaisePropertyChanged("NumberOfHalfBaths")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfHalfBathsSpecified() As Boolean
        Get
            Return Me.numberOfHalfBathsFieldSpecified
        End Get
        Set
            Me.numberOfHalfBathsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfHalfBathsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfRooms() As UInt32
        Get
            Return Me.numberOfRoomsField
        End Get
        Set
            ' A handler for this object receives every property name the class raises. Filtering
            ' on "NumberOfRooms" keeps it from reacting to unrelated edits.
            Me.numberOfRoomsField = value
            Me.RaisePropertyChanged("NumberOfRooms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfRoomsSpecified() As Boolean
        Get
            Return Me.numberOfRoomsFieldSpecified
        End Get
        Set
            Me.numberOfRoomsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfRoomsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfStories() As UInt32
        Get
            Return Me.numberOfStoriesField
        End Get
        Set
            ' NumberOfStories and StoriesType are separate numbers with separate flags. Either can
            ' be present in the XML without the other.
            Me.numberOfStoriesField = value
            Me.RaisePropertyChanged("NumberOfStories")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfStoriesSpecified() As Boolean
        Get
            Return Me.numberOfStoriesFieldSpecified
        End Get
        Set
            Me.numberOfStoriesFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfStoriesSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberOfUnits() As UInt32
        Get
            Return Me.numberOfUnitsField
        End Get
        Set
            ' NumberOfUnits is a UInt32, so 0 units is representable and distinct from an absent
            ' element only through NumberOfUnitsSpecified.
            Me.numberOfUnitsField = value
            Me.RaisePropertyChanged("NumberOfUnits")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfUnitsSpecified() As Boolean
        Get
            Return Me.numberOfUnitsFieldSpecified
        End Get
        Set
            Me.numberOfUnitsFieldSpecified = value
            Me.RaisePropertyChanged("NumberOfUnitsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ParkingType() As UInt32
        Get
            Return Me.parkingTypeField
        End Get
        Set
            ' A handler that throws here interrupts whatever multi-property update the caller was
            ' doing. Properties assigned earlier keep their new values, and later ones are never
            ' reached.
            Me.parkingTypeField = value
            Me.RaisePropertyChanged("ParkingType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ParkingTypeSpecified() As Boolean
        Get
            Return Me.parkingTypeFieldSpecified
        End Get
        Set
            Me.parkingTypeFieldSpecified = value
            Me.RaisePropertyChanged("ParkingTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property PercentImproved() As UInt32
        Get
            Return Me.percentImprovedField
        End Get
        Set
            ' Values such as 150 are stored as given. Any cap at 100 would have to be applied by
            ' the caller before assignment.
            Me.percentImprovedField = value
            Me.RaisePropertyChanged("PercentImproved")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PercentImprovedSpecified() As Boolean
        Get
            Return Me.percentImprovedFieldSpecified
        End Get
        Set
            Me.percentImprovedFieldSpecified = value
            Me.RaisePropertyChanged("PercentImprovedSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property PoolIndicator() As UInt32
        Get
            Return Me.poolIndicatorField
        End Get
        Set
            ' PoolIndicator and PoolType are not linked. A PoolType with its flag True can be
            ' written while PoolIndicator is 0 or absent.
            Me.poolIndicatorField = value
            Me.RaisePropertyChanged("PoolIndicator")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PoolIndicatorSpecified() As Boolean
        Get
            Return Me.poolIndicatorFieldSpecified
        End Get
        Set
            Me.poolIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("PoolIndicatorSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property PoolType() As UInt32
        Get
            Return Me.poolTypeField
        End Get
        Set
            ' Assigning PoolType a value equal to the current one still notifies. A view that
            ' reloads on every event will reload for no change.
            Me.poolTypeField = value
            Me.RaisePropertyChanged("PoolType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PoolTypeSpecified() As Boolean
        Get
            Return Me.poolTypeFieldSpecified
        End Get
        Set
            Me.poolTypeFieldSpecified = value
            Me.RaisePropertyChanged("PoolTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property PropertyTypeCode() As UInt32
        Get
            Return Me.propertyTypeCodeField
        End Get
        Set
            ' Type codes pass through unchanged in both directions. The serializer writes the
            ' stored number, and reading stores exactly the parsed number.
            Me.propertyTypeCodeField = value
            Me.RaisePropertyChanged("PropertyTypeCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PropertyTypeCodeSpecified() As Boolean
        Get
            Return Me.propertyTypeCodeFieldSpecified
        End Get
        Set
            Me.propertyTypeCodeFieldSpecified = value
            Me.RaisePropertyChanged("PropertyTypeCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property QualityOfStructureCode() As UInt32
        Get
            Return Me.qualityOfStructureCodeField
        End Get
        Set
            ' Each edit through this setter reaches subscribers before the caller continues, so
            ' handlers observe changes in the same order the caller made them.
            Me.qualityOfStructureCodeField = value
            Me.RaisePropertyChanged("QualityOfStructureCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QualityOfStructureCodeSpecified() As Boolean
        Get
            Return Me.qualityOfStructureCodeFieldSpecified
        End Get
        Set
            Me.qualityOfStructureCodeFieldSpecified = value
            Me.RaisePropertyChanged("QualityOfStructureCodeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Range() As UInt32
        Get
            Return Me.rangeField
        End Get
        Set
            ' Range is an ordinary property name here, reported as "Range". Handlers should not
            ' confuse it with any range check, because none is performed.
            Me.rangeField = value
            Me.RaisePropertyChanged("Range")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RangeSpecified() As Boolean
        Get
            Return Me.rangeFieldSpecified
        End Get
        Set
            Me.rangeFieldSpecified = value
            Me.RaisePropertyChanged("RangeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property RoofCoverType() As UInt32
        Get
            Return Me.roofCoverTypeField
        End Get
        Set
            ' RoofCoverType and RoofType are separate members with separate flags, each written
            ' only when its own flag is True.
            Me.roofCoverTypeField = value
            Me.RaisePropertyChanged("RoofCoverType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoofCoverTypeSpecified() As Boolean
        Get
            Return Me.roofCoverTypeFieldSpecified
        End Get
        Set
            Me.roofCoverTypeFieldSpecified = value
            Me.RaisePropertyChanged("RoofCoverTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property RoofType() As UInt32
        Get
            Return Me.roofTypeField
        End Get
        Set
            ' The getter and setter both act on roofTypeField alone. Neither one reads or changes
            ' RoofTypeSpecified.
            Me.roofTypeField = value
            Me.RaisePropertyChanged("RoofType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoofTypeSpecified() As Boolean
        Get
            Return Me.roofTypeFieldSpecified
        End Get
        Set
            Me.roofTypeFieldSpecified = value
            Me.RaisePropertyChanged("RoofTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property SewerType() As UInt32
        Get
            Return Me.sewerTypeField
        End Get
        Set
            ' An edit from code outside this class and an edit made by the serializer go through
            ' this same setter, so both raise the event.
            Me.sewerTypeField = value
            Me.RaisePropertyChanged("SewerType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SewerTypeSpecified() As Boolean
        Get
            Return Me.sewerTypeFieldSpecified
        End Get
        Set
            Me.sewerTypeFieldSpecified = value
            Me.RaisePropertyChanged("SewerTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StoriesType() As UInt32
        Get
            Return Me.storiesTypeField
        End Get
        Set
            ' For example, StoriesType = 2 with StoriesTypeSpecified = False writes nothing;
            ' flipping the flag to True then emits a StoriesType element with 2.
            Me.storiesTypeField = value
            Me.RaisePropertyChanged("StoriesType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StoriesTypeSpecified() As Boolean
        Get
            Return Me.storiesTypeFieldSpecified
        End Get
        Set
            Me.storiesTypeFieldSpecified = value
            Me.RaisePropertyChanged("StoriesTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StyleType() As UInt32
        Get
            Return Me.styleTypeField
        End Get
        Set
            ' Setting StyleType to its current value still raises "StyleType". Consumers that
            ' track dirty state from these events will mark the object changed.
            Me.styleTypeField = value
            Me.RaisePropertyChanged("StyleType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StyleTypeSpecified() As Boolean
        Get
            Return Me.styleTypeFieldSpecified
        End Get
        Set
            Me.styleTypeFieldSpecified = value
            Me.RaisePropertyChanged("StyleTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property SubdivisionName() As UInt32
        Get
            Return Me.subdivisionNameField
        End Get
        Set
            ' Like MunicipalityName, this name-like member stores a number. Incoming text for it
            ' must be unsigned digits.
            Me.subdivisionNameField = value
            Me.RaisePropertyChanged("SubdivisionName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SubdivisionNameSpecified() As Boolean
        Get
            Return Me.subdivisionNameFieldSpecified
        End Get
        Set
            Me.subdivisionNameFieldSpecified = value
            Me.RaisePropertyChanged("SubdivisionNameSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TaxAmount() As UInt32
        Get
            Return Me.taxAmountField
        End Get
        Set
            ' The largest storable amount is 4,294,967,295. Adding 1 in UInt32 arithmetic before
            ' assigning throws OverflowException under the default checks, and the setter is never
            ' called.
            Me.taxAmountField = value
            Me.RaisePropertyChanged("TaxAmount")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set
            Me.taxAmountFieldSpecified = value
            Me.RaisePropertyChanged("TaxAmountSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TaxBillingYear() As UInt32
        Get
            Return Me.taxBillingYearField
        End Get
        Set
            ' The year is held as a plain number. Assigning 0 with the flag True writes a
            ' TaxBillingYear element containing 0.
            Me.taxBillingYearField = value
            Me.RaisePropertyChanged("TaxBillingYear")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxBillingYearSpecified() As Boolean
        Get
            Return Me.taxBillingYearFieldSpecified
        End Get
        Set
            Me.taxBillingYearFieldSpecified = value
            Me.RaisePropertyChanged("TaxBillingYearSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalAssessedValue() As UInt32
        Get
            Return Me.totalAssessedValueField
        End Get
        Set
            ' Totals are not recomputed from parts. For example, AssessedLandValue 100 and
            ' ImprovementValue 50 do not force TotalAssessedValue to 150, and any stored total is
            ' written as is.
            Me.totalAssessedValueField = value
            Me.RaisePropertyChanged("TotalAssessedValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalAssessedValueSpecified() As Boolean
        Get
            Return Me.totalAssessedValueFieldSpecified
        End Get
        Set
            Me.totalAssessedValueFieldSpecified = value
            Me.RaisePropertyChanged("TotalAssessedValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalCalculatedValue() As UInt32
        Get
            Return Me.totalCalculatedValueField
        End Get
        Set
            ' This value is stored, never derived. Despite the name, nothing in the class
            ' calculates it from the other fields.
            Me.totalCalculatedValueField = value
            Me.RaisePropertyChanged("TotalCalculatedValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalCalculatedValueSpecified() As Boolean
        Get
            Return Me.totalCalculatedValueFieldSpecified
        End Get
        Set
            Me.totalCalculatedValueFieldSpecified = value
            Me.RaisePropertyChanged("TotalCalculatedValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalLandValue() As UInt32
        Get
            Return Me.totalLandValueField
        End Get
        Set
            ' TotalLandValue, AssessedLandValue and MarketLandValue are three independent fields
            ' with three independent flags.
            Me.totalLandValueField = value
            Me.RaisePropertyChanged("TotalLandValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalLandValueSpecified() As Boolean
        Get
            Return Me.totalLandValueFieldSpecified
        End Get
        Set
            Me.totalLandValueFieldSpecified = value
            Me.RaisePropertyChanged("TotalLandValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalMarketValue() As UInt32
        Get
            Return Me.totalMarketValueField
        End Get
        Set
            ' Consumers comparing totals across instances read this getter. Each instance keeps
            ' its own field, so edits on one object never change another.
            Me.totalMarketValueField = value
            Me.RaisePropertyChanged("TotalMarketValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalMarketValueSpecified() As Boolean
        Get
            Return Me.totalMarketValueFieldSpecified
        End Get
        Set
            Me.totalMarketValueFieldSpecified = value
            Me.RaisePropertyChanged("TotalMarketValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property TownshipName() As UInt32
        Get
            Return Me.townshipNameField
        End Get
        Set
            ' The member holds a number. XML text that is a township name rather than digits makes
            ' reading fail.
            Me.townshipNameField = value
            Me.RaisePropertyChanged("TownshipName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TownshipNameSpecified() As Boolean
        Get
            Return Me.townshipNameFieldSpecified
        End Get
        Set
            Me.townshipNameFieldSpecified = value
            Me.RaisePropertyChanged("TownshipNameSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property WaterType() As UInt32
        Get
            Return Me.waterTypeField
        End Get
        Set
            ' One assignment, one event: "WaterType" is raised once per call, whatever the value.
            Me.waterTypeField = value
            Me.RaisePropertyChanged("WaterType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WaterTypeSpecified() As Boolean
        Get
            Return Me.waterTypeFieldSpecified
        End Get
        Set
            Me.waterTypeFieldSpecified = value
            Me.RaisePropertyChanged("WaterTypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property YearBuilt() As UInt32
        Get
            Return Me.yearBuiltField
        End Get
        Set
            ' YearBuilt is a whole number with no date checks. Values such as 0 or 9999 are
            ' accepted and written.
            Me.yearBuiltField = value
            Me.RaisePropertyChanged("YearBuilt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property YearBuiltSpecified() As Boolean
        Get
            Return Me.yearBuiltFieldSpecified
        End Get
        Set
            ' During reading, the serializer sets this flag to True only when a YearBuilt element
            ' is present; otherwise it stays False from construction.
            Me.yearBuiltFieldSpecified = value
            Me.RaisePropertyChanged("YearBuiltSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ZoningDescription() As UInt32
        Get
            Return Me.zoningDescriptionField
        End Get
        Set
            ' This setter and the flag below close the list of pairs. Any member added later needs
            ' its own field, flag, and matching name literals to behave like the rest.
            Me.zoningDescriptionField = value
            Me.RaisePropertyChanged("ZoningDescription")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ZoningDescriptionSpecified() As Boolean
        Get
            Return Me.zoningDescriptionFieldSpecified
        End Get
        Set
            ' Clearing this flag hides ZoningDescription from output without resetting the number
            ' it holds.
            Me.zoningDescriptionFieldSpecified = value
            Me.RaisePropertyChanged("ZoningDescriptionSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Implements INotifyPropertyChanged so binding engines can subscribe. Declared as a field-like
    ''' event, its handler list belongs to this instance, and the event has no handlers until code
    ''' outside this class attaches one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in this class calls this single method. It is Protected, so derived classes can
    ''' report their own properties through the same event, while outside code can raise
    ''' notifications only through the setters.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Passes Me as sender and a new PropertyChangedEventArgs on each call. RaiseEvent does
        ' nothing when no handler is attached, and otherwise runs the handlers synchronously on
        ' the calling thread, in subscription order.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
