' Holds the vehicle data for the insurance rules XML service as five classes that XmlSerializer
' maps to and from XML: a vehicle being rated, a VIN decode result, mechanical specifications,
' optional equipment, and per-field status indicators. Each class keeps one private backing field
' per property, and every setter stores the value and then raises PropertyChanged with that
' property's name, so anything bound to an instance sees each assignment. Integer and FsiTypeEnum
' members come with an XmlIgnore'd Specified flag that the serializer reads to decide whether to
' write the element, so callers must set the value and the flag. String and array members need no
' flag, because Nothing already leaves them out of the XML. The classes share no state and need no
' call order.
Option Strict Off
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' XmlType gives the class the ruleplan namespace URN that all five classes here share, so the
    ''' serializer matches its XML by that namespace. DebuggerStepThrough makes the debugger step
    ''' over these accessors, and DesignerCategory("code") makes the IDE open the file as code
    ''' rather than in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuranceVehicle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String fields start as Nothing and are left out of the serialized XML until they are
        ''' assigned.
        ''' </summary>
        Private quoteBackField As String

        Private classificationField As String

        ''' <summary>
        ''' Integer, so it starts at 0 and can never be Nothing; whether it reaches the XML depends
        ''' on yearFieldSpecified, not on its value.
        ''' </summary>
        Private yearField As Integer

        ''' <summary>
        ''' Starts False, so a new vehicle writes no Year element until a caller sets YearSpecified
        ''' to True.
        ''' </summary>
        Private yearFieldSpecified As Boolean

        Private makeField As String

        Private makeDescriptionField As String

        Private modelField As String

        Private subModelField As String

        Private modelDescriptionField As String

        Private vINField As String

        Private plateNumberField As String

        Private plateClassField As String

        Private plateStateField As String

        ''' <summary>
        ''' Reference-typed like the strings, so it has no Specified flag: Nothing is what marks the
        ''' element as absent.
        ''' </summary>
        Private optionIdField As IdentificationType

        Private primaryUseField As String

        Private primaryDriverField As String

        Private estimatedMileageField As String

        Private ownershipStatusField As String

        Private compDeductibleField As String

        Private collisonDeductibleField As String

        Private unitNumberField As String

        ''' <summary>
        ''' Nothing and an empty array serialize differently: Nothing omits the SubjectIds wrapper,
        ''' while a zero-length array writes an empty wrapper.
        ''' </summary>
        Private subjectIdsField() As IdentificationType

        Private vehicleIdField As String

        ''' <summary>
        ''' With no XmlElement attribute, the serializer uses the property name as the element name,
        ''' so renaming any property here changes the XML it reads and writes.
        ''' </summary>
        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set
                ' The field is assigned before the event fires, so handlers that read QuoteBack
                ' back see the new value. There is no equality check, so assigning the same value
                ' again still raises the event.
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' Setting Year leaves YearSpecified untouched. For example, Year = 2018 with YearSpecified
        ''' still False serializes with no Year element at all. When the serializer reads a document
        ''' that carries Year, it sets both the value and the flag.
        ''' </summary>
        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it only by the name
        ''' Year plus "Specified", so the two property names must stay paired.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
                ' The flag raises its own notification under "YearSpecified", so a caller that
                ' sets both Year and the flag produces two separate PropertyChanged events.
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        Public Property MakeDescription() As String
            Get
                Return Me.makeDescriptionField
            End Get
            Set
                Me.makeDescriptionField = value
                Me.RaisePropertyChanged("MakeDescription")
            End Set
        End Property

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        Public Property SubModel() As String
            Get
                Return Me.subModelField
            End Get
            Set
                Me.subModelField = value
                Me.RaisePropertyChanged("SubModel")
            End Set
        End Property

        Public Property ModelDescription() As String
            Get
                Return Me.modelDescriptionField
            End Get
            Set
                Me.modelDescriptionField = value
                Me.RaisePropertyChanged("ModelDescription")
            End Set
        End Property

        ''' <summary>
        ''' Nothing checks the VIN's length or characters; any string is stored and written exactly
        ''' as given.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        Public Property PlateNumber() As String
            Get
                Return Me.plateNumberField
            End Get
            Set
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
            End Set
        End Property

        Public Property PlateClass() As String
            Get
                Return Me.plateClassField
            End Get
            Set
                Me.plateClassField = value
                Me.RaisePropertyChanged("PlateClass")
            End Set
        End Property

        Public Property PlateState() As String
            Get
                Return Me.plateStateField
            End Get
            Set
                Me.plateStateField = value
                Me.RaisePropertyChanged("PlateState")
            End Set
        End Property

        ''' <summary>
        ''' Notification fires only when this reference is replaced; changes made inside the
        ''' IdentificationType instance raise nothing on this vehicle.
        ''' </summary>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Property PrimaryUse() As String
            Get
                Return Me.primaryUseField
            End Get
            Set
                Me.primaryUseField = value
                Me.RaisePropertyChanged("PrimaryUse")
            End Set
        End Property

        Public Property PrimaryDriver() As String
            Get
                Return Me.primaryDriverField
            End Get
            Set
                Me.primaryDriverField = value
                Me.RaisePropertyChanged("PrimaryDriver")
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so no numeric parsing or range check happens here; CompDeductible and
        ''' CollisonDeductible are handled the same way.
        ''' </summary>
        Public Property EstimatedMileage() As String
            Get
                Return Me.estimatedMileageField
            End Get
            Set
                Me.estimatedMileageField = value
                Me.RaisePropertyChanged("EstimatedMileage")
            End Set
        End Property

        Public Property OwnershipStatus() As String
            Get
                Return Me.ownershipStatusField
            End Get
            Set
                Me.ownershipStatusField = value
                Me.RaisePropertyChanged("OwnershipStatus")
            End Set
        End Property

        Public Property CompDeductible() As String
            Get
                Return Me.compDeductibleField
            End Get
            Set
                Me.compDeductibleField = value
                Me.RaisePropertyChanged("CompDeductible")
            End Set
        End Property

        ''' <summary>
        ''' The element name is taken from this exact spelling, so any change to the property name
        ''' changes the element the serializer writes and expects.
        ''' </summary>
        Public Property CollisonDeductible() As String
            Get
                Return Me.collisonDeductibleField
            End Get
            Set
                Me.collisonDeductibleField = value
                Me.RaisePropertyChanged("CollisonDeductible")
            End Set
        End Property

        ''' <summary>
        ''' DataType maps this String to the schema's nonNegativeInteger type. The text is kept as a
        ''' String, so a value such as "3" is written as that text, and this class does not check
        ''' that it is a non-negative number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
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
        ''' Each array entry becomes a SubjectId child inside a SubjectIds wrapper element.
        ''' IsNullable False means entries are not written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SubjectId", IsNullable:=false)>  _
        Public Property SubjectIds() As IdentificationType()
            Get
                Return Me.subjectIdsField
            End Get
            Set
                ' The array is stored by reference, so replacing an element inside it afterwards
                ' raises no PropertyChanged; only assigning a new array does.
                Me.subjectIdsField = value
                Me.RaisePropertyChanged("SubjectIds")
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute named vehicleId rather than as a child element. The xs:ID
        ''' type requires a name-like value that is unique among ID attributes in the document, so a
        ''' value starting with a digit or repeated on two vehicles breaks schema validity.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property vehicleId() As String
            Get
                Return Me.vehicleIdField
            End Get
            Set
                Me.vehicleIdField = value
                Me.RaisePropertyChanged("vehicleId")
            End Set
        End Property

        ''' <summary>
        ''' Implements binds this event to INotifyPropertyChanged, so a data binding that subscribes
        ''' through the interface receives every setter's notification.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. The name
        ''' is passed through unchecked, so a mistyped string in a setter notifies listeners about a
        ''' property that does not exist.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Handlers run synchronously
            ' inside the setter, after the field has already changed, so a handler that throws
            ' surfaces in the assigning code with the new value already stored.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Every member here is a String, including Year, so unlike InsuranceVehicle this class needs
    ''' no Specified flags: an unset member is Nothing and is simply omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VinDecodeResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private resultField As String

        Private typeField As String

        ''' <summary>
        ''' A String rather than the Integer that InsuranceVehicle.Year uses, so a decoded year such
        ''' as "2018" stays text, and no conversion between the two classes happens here.
        ''' </summary>
        Private yearField As String

        Private statusField As String

        Private makeCodeField As String

        Private makeDescriptionField As String

        Private seriesCodeField As String

        Private seriesDescriptionField As String

        Private subSeriesCodeField As String

        Private subSeriesDescriptionField As String

        Private bodyStyleCodeField As String

        Private bodyStyleDescriptionField As String

        Public Property Result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property

        ''' <summary>
        ''' The element is named Type after this property; the value is free text and nothing
        ''' restricts it to a fixed set.
        ''' </summary>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' Code and description are stored as independent fields, and nothing here keeps MakeCode
        ''' consistent with MakeDescription; the same holds for the series, sub-series and body
        ''' style pairs.
        ''' </summary>
        Public Property MakeCode() As String
            Get
                Return Me.makeCodeField
            End Get
            Set
                Me.makeCodeField = value
                Me.RaisePropertyChanged("MakeCode")
            End Set
        End Property

        Public Property MakeDescription() As String
            Get
                Return Me.makeDescriptionField
            End Get
            Set
                Me.makeDescriptionField = value
                Me.RaisePropertyChanged("MakeDescription")
            End Set
        End Property

        Public Property SeriesCode() As String
            Get
                Return Me.seriesCodeField
            End Get
            Set
                Me.seriesCodeField = value
                Me.RaisePropertyChanged("SeriesCode")
            End Set
        End Property

        Public Property SeriesDescription() As String
            Get
                Return Me.seriesDescriptionField
            End Get
            Set
                Me.seriesDescriptionField = value
                Me.RaisePropertyChanged("SeriesDescription")
            End Set
        End Property

        Public Property SubSeriesCode() As String
            Get
                Return Me.subSeriesCodeField
            End Get
            Set
                Me.subSeriesCodeField = value
                Me.RaisePropertyChanged("SubSeriesCode")
            End Set
        End Property

        Public Property SubSeriesDescription() As String
            Get
                Return Me.subSeriesDescriptionField
            End Get
            Set
                Me.subSeriesDescriptionField = value
                Me.RaisePropertyChanged("SubSeriesDescription")
            End Set
        End Property

        Public Property BodyStyleCode() As String
            Get
                Return Me.bodyStyleCodeField
            End Get
            Set
                Me.bodyStyleCodeField = value
                Me.RaisePropertyChanged("BodyStyleCode")
            End Set
        End Property

        Public Property BodyStyleDescription() As String
            Get
                Return Me.bodyStyleDescriptionField
            End Get
            Set
                Me.bodyStyleDescriptionField = value
                Me.RaisePropertyChanged("BodyStyleDescription")
            End Set
        End Property

        ''' <summary>
        ''' Each of the five classes declares its own event and raiser with no shared base class, so
        ''' a change to the notification behaviour has to be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event for VinDecodeResult setters in the same way as
        ''' InsuranceVehicle.RaisePropertyChanged does, with the name passed through unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Mixes String measurements with two Integer axle counts; only the axle counts carry Specified
    ''' flags, because only they are value types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleMechanical
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Weights, tonnage rates, tire size and wheelbase are all Strings, so units and number
        ''' formats are whatever the XML text holds.
        ''' </summary>
        Private shippingWeightField As String

        Private weightVarianceField As String

        Private dryWeightField As String

        Private grossVehicleWeightField As String

        Private tonnageRate1Field As String

        Private tonnageRate2Field As String

        Private tireSizeField As String

        Private wheelBaseField As String

        ''' <summary>
        ''' Defaults to 0, which looks the same as a real count of zero; only
        ''' totalAxlesFieldSpecified tells the two apart.
        ''' </summary>
        Private totalAxlesField As Integer

        Private totalAxlesFieldSpecified As Boolean

        Private driveAxlesField As Integer

        Private driveAxlesFieldSpecified As Boolean

        Private carburetionField As String

        Private cyclesField As String

        Private displacementField As String

        Private displacementTypeField As String

        Private cylindersField As String

        Private fuelField As String

        Public Property ShippingWeight() As String
            Get
                Return Me.shippingWeightField
            End Get
            Set
                Me.shippingWeightField = value
                Me.RaisePropertyChanged("ShippingWeight")
            End Set
        End Property

        Public Property WeightVariance() As String
            Get
                Return Me.weightVarianceField
            End Get
            Set
                Me.weightVarianceField = value
                Me.RaisePropertyChanged("WeightVariance")
            End Set
        End Property

        Public Property DryWeight() As String
            Get
                Return Me.dryWeightField
            End Get
            Set
                Me.dryWeightField = value
                Me.RaisePropertyChanged("DryWeight")
            End Set
        End Property

        Public Property GrossVehicleWeight() As String
            Get
                Return Me.grossVehicleWeightField
            End Get
            Set
                Me.grossVehicleWeightField = value
                Me.RaisePropertyChanged("GrossVehicleWeight")
            End Set
        End Property

        Public Property TonnageRate1() As String
            Get
                Return Me.tonnageRate1Field
            End Get
            Set
                Me.tonnageRate1Field = value
                Me.RaisePropertyChanged("TonnageRate1")
            End Set
        End Property

        Public Property TonnageRate2() As String
            Get
                Return Me.tonnageRate2Field
            End Get
            Set
                Me.tonnageRate2Field = value
                Me.RaisePropertyChanged("TonnageRate2")
            End Set
        End Property

        Public Property TireSize() As String
            Get
                Return Me.tireSizeField
            End Get
            Set
                Me.tireSizeField = value
                Me.RaisePropertyChanged("TireSize")
            End Set
        End Property

        Public Property WheelBase() As String
            Get
                Return Me.wheelBaseField
            End Get
            Set
                Me.wheelBaseField = value
                Me.RaisePropertyChanged("WheelBase")
            End Set
        End Property

        ''' <summary>
        ''' For example, TotalAxles = 3 with TotalAxlesSpecified left False writes no TotalAxles
        ''' element, so callers must set the flag as well.
        ''' </summary>
        Public Property TotalAxles() As Integer
            Get
                Return Me.totalAxlesField
            End Get
            Set
                Me.totalAxlesField = value
                Me.RaisePropertyChanged("TotalAxles")
            End Set
        End Property

        ''' <summary>
        ''' Found by the serializer through the name TotalAxles plus "Specified"; XmlIgnore keeps
        ''' the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalAxlesSpecified() As Boolean
            Get
                Return Me.totalAxlesFieldSpecified
            End Get
            Set
                Me.totalAxlesFieldSpecified = value
                Me.RaisePropertyChanged("TotalAxlesSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Its flag is independent of TotalAxlesSpecified, and nothing here checks that DriveAxles
        ''' is at most TotalAxles.
        ''' </summary>
        Public Property DriveAxles() As Integer
            Get
                Return Me.driveAxlesField
            End Get
            Set
                Me.driveAxlesField = value
                Me.RaisePropertyChanged("DriveAxles")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DriveAxlesSpecified() As Boolean
            Get
                Return Me.driveAxlesFieldSpecified
            End Get
            Set
                Me.driveAxlesFieldSpecified = value
                Me.RaisePropertyChanged("DriveAxlesSpecified")
            End Set
        End Property

        Public Property Carburetion() As String
            Get
                Return Me.carburetionField
            End Get
            Set
                Me.carburetionField = value
                Me.RaisePropertyChanged("Carburetion")
            End Set
        End Property

        Public Property Cycles() As String
            Get
                Return Me.cyclesField
            End Get
            Set
                Me.cyclesField = value
                Me.RaisePropertyChanged("Cycles")
            End Set
        End Property

        ''' <summary>
        ''' Displacement and DisplacementType are separate strings; nothing links a displacement
        ''' value to its type.
        ''' </summary>
        Public Property Displacement() As String
            Get
                Return Me.displacementField
            End Get
            Set
                Me.displacementField = value
                Me.RaisePropertyChanged("Displacement")
            End Set
        End Property

        Public Property DisplacementType() As String
            Get
                Return Me.displacementTypeField
            End Get
            Set
                Me.displacementTypeField = value
                Me.RaisePropertyChanged("DisplacementType")
            End Set
        End Property

        Public Property Cylinders() As String
            Get
                Return Me.cylindersField
            End Get
            Set
                Me.cylindersField = value
                Me.RaisePropertyChanged("Cylinders")
            End Set
        End Property

        Public Property Fuel() As String
            Get
                Return Me.fuelField
            End Get
            Set
                Me.fuelField = value
                Me.RaisePropertyChanged("Fuel")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event for VehicleMechanical setters, with the name passed through unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds eleven equipment features, each as a String rather than a Boolean. The values are
    ''' whatever text the XML carries, and the class has no Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleOptional
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private antiLockbrakesField As String

        Private frontWheelDriveField As String

        Private fourWheelDriveField As String

        Private powerSteeringField As String

        Private powerBrakesField As String

        Private powerWindowsField As String

        Private airConditioningField As String

        Private tiltWheelField As String

        Private securityField As String

        Private restraintAirbagsField As String

        Private restraintBeltsField As String

        ''' <summary>
        ''' The element name follows this exact casing, with a lower-case b, so the spelling has to
        ''' stay as it is for the XML to match.
        ''' </summary>
        Public Property AntiLockbrakes() As String
            Get
                Return Me.antiLockbrakesField
            End Get
            Set
                Me.antiLockbrakesField = value
                Me.RaisePropertyChanged("AntiLockbrakes")
            End Set
        End Property

        ''' <summary>
        ''' FrontWheelDrive and FourWheelDrive are separate fields, and nothing here stops both from
        ''' holding a value at once.
        ''' </summary>
        Public Property FrontWheelDrive() As String
            Get
                Return Me.frontWheelDriveField
            End Get
            Set
                Me.frontWheelDriveField = value
                Me.RaisePropertyChanged("FrontWheelDrive")
            End Set
        End Property

        Public Property FourWheelDrive() As String
            Get
                Return Me.fourWheelDriveField
            End Get
            Set
                Me.fourWheelDriveField = value
                Me.RaisePropertyChanged("FourWheelDrive")
            End Set
        End Property

        Public Property PowerSteering() As String
            Get
                Return Me.powerSteeringField
            End Get
            Set
                Me.powerSteeringField = value
                Me.RaisePropertyChanged("PowerSteering")
            End Set
        End Property

        Public Property PowerBrakes() As String
            Get
                Return Me.powerBrakesField
            End Get
            Set
                Me.powerBrakesField = value
                Me.RaisePropertyChanged("PowerBrakes")
            End Set
        End Property

        Public Property PowerWindows() As String
            Get
                Return Me.powerWindowsField
            End Get
            Set
                Me.powerWindowsField = value
                Me.RaisePropertyChanged("PowerWindows")
            End Set
        End Property

        Public Property AirConditioning() As String
            Get
                Return Me.airConditioningField
            End Get
            Set
                Me.airConditioningField = value
                Me.RaisePropertyChanged("AirConditioning")
            End Set
        End Property

        Public Property TiltWheel() As String
            Get
                Return Me.tiltWheelField
            End Get
            Set
                Me.tiltWheelField = value
                Me.RaisePropertyChanged("TiltWheel")
            End Set
        End Property

        Public Property Security() As String
            Get
                Return Me.securityField
            End Get
            Set
                Me.securityField = value
                Me.RaisePropertyChanged("Security")
            End Set
        End Property

        ''' <summary>
        ''' Airbags and belts are two independent strings; neither one's value affects the other.
        ''' </summary>
        Public Property RestraintAirbags() As String
            Get
                Return Me.restraintAirbagsField
            End Get
            Set
                Me.restraintAirbagsField = value
                Me.RaisePropertyChanged("RestraintAirbags")
            End Set
        End Property

        Public Property RestraintBelts() As String
            Get
                Return Me.restraintBeltsField
            End Get
            Set
                Me.restraintBeltsField = value
                Me.RaisePropertyChanged("RestraintBelts")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event for VehicleOptional setters, with the name passed through unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds six status fields, each typed FsiTypeEnum and each paired with its own Specified flag,
    ''' because an enum is a value type and would otherwise always be written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleFieldStatusIndicator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Starts at the enum's zero value. With plateNumberFieldSpecified False, that default is
        ''' never written, so an unset indicator and a zero-valued one are told apart only by the
        ''' flag.
        ''' </summary>
        Private plateNumberField As FsiTypeEnum

        Private plateNumberFieldSpecified As Boolean

        Private plateStateField As FsiTypeEnum

        Private plateStateFieldSpecified As Boolean

        Private yearField As FsiTypeEnum

        Private yearFieldSpecified As Boolean

        Private makeModelField As FsiTypeEnum

        Private makeModelFieldSpecified As Boolean

        Private vINField As FsiTypeEnum

        Private vINFieldSpecified As Boolean

        Private brandedField As FsiTypeEnum

        Private brandedFieldSpecified As Boolean

        ''' <summary>
        ''' Shares its name with InsuranceVehicle.PlateNumber but holds an FsiTypeEnum, not the
        ''' plate text; the two classes are not linked in code.
        ''' </summary>
        Public Property PlateNumber() As FsiTypeEnum
            Get
                Return Me.plateNumberField
            End Get
            Set
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
            End Set
        End Property

        ''' <summary>
        ''' Assigning PlateNumber does not set this flag; for example, PlateNumber set with
        ''' PlateNumberSpecified still False produces no PlateNumber element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PlateNumberSpecified() As Boolean
            Get
                Return Me.plateNumberFieldSpecified
            End Get
            Set
                Me.plateNumberFieldSpecified = value
                Me.RaisePropertyChanged("PlateNumberSpecified")
            End Set
        End Property

        Public Property PlateState() As FsiTypeEnum
            Get
                Return Me.plateStateField
            End Get
            Set
                Me.plateStateField = value
                Me.RaisePropertyChanged("PlateState")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PlateStateSpecified() As Boolean
            Get
                Return Me.plateStateFieldSpecified
            End Get
            Set
                Me.plateStateFieldSpecified = value
                Me.RaisePropertyChanged("PlateStateSpecified")
            End Set
        End Property

        Public Property Year() As FsiTypeEnum
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        ''' <summary>
        ''' This class has a single MakeModel indicator, while InsuranceVehicle keeps Make and Model
        ''' as separate strings.
        ''' </summary>
        Public Property MakeModel() As FsiTypeEnum
            Get
                Return Me.makeModelField
            End Get
            Set
                Me.makeModelField = value
                Me.RaisePropertyChanged("MakeModel")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MakeModelSpecified() As Boolean
            Get
                Return Me.makeModelFieldSpecified
            End Get
            Set
                Me.makeModelFieldSpecified = value
                Me.RaisePropertyChanged("MakeModelSpecified")
            End Set
        End Property

        Public Property VIN() As FsiTypeEnum
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VINSpecified() As Boolean
            Get
                Return Me.vINFieldSpecified
            End Get
            Set
                Me.vINFieldSpecified = value
                Me.RaisePropertyChanged("VINSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Like the other indicators, it is serialized only while BrandedSpecified is True.
        ''' </summary>
        Public Property Branded() As FsiTypeEnum
            Get
                Return Me.brandedField
            End Get
            Set
                Me.brandedField = value
                Me.RaisePropertyChanged("Branded")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BrandedSpecified() As Boolean
            Get
                Return Me.brandedFieldSpecified
            End Get
            Set
                Me.brandedFieldSpecified = value
                Me.RaisePropertyChanged("BrandedSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event for VehicleFieldStatusIndicator setters; both the enum properties and
        ''' their Specified flags report under their own names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
