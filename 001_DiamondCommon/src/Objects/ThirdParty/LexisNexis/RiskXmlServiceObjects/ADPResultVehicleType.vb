Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Vehicle returned by the data prefill lookup. XmlInclude lets the serializer accept a
    ''' VMRResultVehicleType wherever this type is declared and write it with an xsi:type attribute.
    ''' Without it, serializing such an instance through a member of this type fails. Order numbers
    ''' fix the element sequence and must stay unique in this class.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VMRResultVehicleType))>  _
    Public Class ADPResultVehicleType
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each private field only stores state for its property. XmlSerializer works from the
        ''' public properties, so it never reads these fields. A property's name becomes its element
        ''' name because no element name is given in its attribute, so renaming a property changes
        ''' the XML, while renaming a field does not.
        ''' </summary>
        Private referenceField As ReferenceType
        
        Private unitNumberField As String
        
        Private groupSequenceNumberField As String
        
        ''' <summary>
        ''' An enum field starts at the enum's zero value. That value can't be told apart from an
        ''' explicit choice of the same member, so the flag in the next field is the only record of
        ''' whether a type was actually given.
        ''' </summary>
        Private typeField As VehicleTypeEnum
        
        ''' <summary>
        ''' This flag stays False until a caller or the serializer sets it. While it is False, the
        ''' Type element is left out even if typeField holds a non-default member.
        ''' </summary>
        Private typeFieldSpecified As Boolean

        Private quoteBackField As String
        
        ''' <summary>
        ''' An Integer can never be Nothing, so a year of 0 and a missing year are told apart only
        ''' by yearFieldSpecified.
        ''' </summary>
        Private yearField As Integer
        
        Private yearFieldSpecified As Boolean
        
        Private makeField As String
        
        Private modelField As String
        
        Private vINField As String
        
        Private plateNumberField As String
        
        Private plateClassField As String
        
        Private plateStateField As String
        
        ''' <summary>
        ''' Array fields hold whatever array the setter was given, not a copy. Replacing an entry
        ''' inside that array later changes what is serialized but raises no PropertyChanged; only
        ''' assigning a new array through the property raises it.
        ''' </summary>
        Private subjectIdsField() As IdentificationType
        
        Private decodedVinField As VinDecodeResult
        
        Private odometerField As String
        
        Private priceField As String
        
        Private varianceField As String

        Private originCountryField As String
        
        Private mechanicalField As VehicleMechanical
        
        Private originalEquipmentField As VehicleOptional

        Private messagesField() As InsuranceReportMessage
        
        Private parameterField() As ParameterType
        
        ''' <summary>
        ''' This field follows the same value-plus-flag pattern as Type and Year, with
        ''' classificationFieldSpecified as its flag.
        ''' </summary>
        Private classificationField As VinClassificationEnum
        
        Private classificationFieldSpecified As Boolean
        
        Private dispositionField As ClueVehicleDispositionEnum
        
        Private dispositionFieldSpecified As Boolean
        
        Private vehicleClassField As String
        
        Private fieldStatusIndicatorField As VehicleFieldStatusIndicator
        
        ''' <summary>
        ''' The Date fields start at Date.MinValue, and nothing in this class sets them otherwise.
        ''' </summary>
        Private plateExpirationDateField As Date
        
        Private titleField As String
        
        Private titleIssueDateField As Date
        
        Private purchaseDateField As Date
        
        Private registrationDateField As Date
        
        Private soldDateField As Date
        
        Private interestedPartiesField() As VinInterestedParty

        Private addressField As AddressType

        Private addressFsiAttributesField As FsiAddressAttributes
        
        Private brandedIndicatorField As String
        
        ''' <summary>
        ''' Order 0 puts Reference first in the element sequence. Once any member of a class uses
        ''' Order, XmlSerializer requires Order on every serialized element and array member of that
        ''' class. A new property without one makes building the serializer throw
        ''' InvalidOperationException. A Nothing Reference writes no element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Reference() As ReferenceType
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
                ' The field is assigned before the event is raised, so a handler that reads
                ' Reference back sees the new value. Every other setter in this class follows the
                ' same order.
                Me.RaisePropertyChanged("Reference")
            End Set
        End Property
        
        ''' <summary>
        ''' The schema type xs:nonNegativeInteger has no upper bound, so unit numbers are kept as
        ''' text and written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=1)>  _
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
        ''' Kept as text for the same reason as UnitNumber.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when TypeSpecified is True. On read, the flag is set when the element is
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Type() As VehicleTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
                ' The setter leaves TypeSpecified unchanged. Code that fills in a vehicle must
                ' assign Type and then set TypeSpecified = True, or the element is dropped on
                ' write.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with Type by name. XmlIgnore keeps the flag out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                ' Because of XmlIgnore, this flag is never sent as its own element. Clearing it to
                ' False hides Type on the next write without resetting Type's value.
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' This attribute continues onto the next line by implicit line continuation instead of "
        ''' _"; Visual Basic treats the two forms the same. A Nothing QuoteBack writes no element,
        ''' while an empty string writes an empty QuoteBack element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        ''' <summary>
        ''' Year defaults to 0 as a value type. YearSpecified, not the value, decides whether the
        ''' element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set
                ' Any Integer is stored, with no range check. For example, Year = 0 with
                ' YearSpecified = True writes a Year element containing 0, while Year = 2015 with
                ' YearSpecified left False writes nothing.
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True along with Year, or the year is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                ' The serializer sets this flag to True when it reads a Year element. After a
                ' response is read, False therefore means no year came back, not a year of 0.
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Make, Model and VIN are separate strings with no checks on length or characters. None of
        ''' them is derived from another, so setting VIN does not fill in Make or Model.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        ''' <summary>
        ''' PlateNumber, PlateClass and PlateState are independent strings, and each one is left out
        ''' when it is Nothing. They keep Orders 9 to 11, so their elements always appear in that
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property PlateNumber() As String
            Get
                Return Me.plateNumberField
            End Get
            Set
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property PlateClass() As String
            Get
                Return Me.plateClassField
            End Get
            Set
                Me.plateClassField = value
                Me.RaisePropertyChanged("PlateClass")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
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
        ''' Wrapped list: one SubjectIds element holding a SubjectId element per entry. A Nothing
        ''' array writes no wrapper, and an empty array writes an empty wrapper. IsNullable False
        ''' means a Nothing entry gets no xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SubjectId", IsNullable:=false)>  _
        Public Property SubjectIds() As IdentificationType()
            Get
                Return Me.subjectIdsField
            End Get
            Set
                ' The setter keeps the caller's array itself. Replacing it with Nothing drops the
                ' whole SubjectIds wrapper on the next write, while an empty array still writes
                ' the wrapper.
                Me.subjectIdsField = value
                Me.RaisePropertyChanged("SubjectIds")
            End Set
        End Property
        
        ''' <summary>
        ''' DecodedVin is a nested object whose own members become child elements of a DecodedVin
        ''' element. When it is Nothing, the element is omitted entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property DecodedVin() As VinDecodeResult
            Get
                Return Me.decodedVinField
            End Get
            Set
                Me.decodedVinField = value
                Me.RaisePropertyChanged("DecodedVin")
            End Set
        End Property
        
        ''' <summary>
        ''' Odometer, Price and Variance are kept as text with no numeric parsing. A value such as
        ''' "12,345" is written and read back unchanged, so code that needs a number must parse it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property Odometer() As String
            Get
                Return Me.odometerField
            End Get
            Set
                Me.odometerField = value
                Me.RaisePropertyChanged("Odometer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property Price() As String
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property Variance() As String
            Get
                Return Me.varianceField
            End Get
            Set
                Me.varianceField = value
                Me.RaisePropertyChanged("Variance")
            End Set
        End Property

        ''' <summary>
        ''' OriginCountry sits at Order 17, between Variance and Mechanical. Giving it another
        ''' number would move its element within the sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>
        Public Property OriginCountry() As String
            Get
                Return Me.originCountryField
            End Get
            Set
                Me.originCountryField = value
                Me.RaisePropertyChanged("OriginCountry")
            End Set
        End Property
        
        ''' <summary>
        ''' Mechanical and OriginalEquipment are nested objects, each written as one child element.
        ''' Each is skipped when it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property Mechanical() As VehicleMechanical
            Get
                Return Me.mechanicalField
            End Get
            Set
                Me.mechanicalField = value
                Me.RaisePropertyChanged("Mechanical")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property OriginalEquipment() As VehicleOptional
            Get
                Return Me.originalEquipmentField
            End Get
            Set
                Me.originalEquipmentField = value
                Me.RaisePropertyChanged("OriginalEquipment")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped like SubjectIds, with one Message element per entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=20),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                ' This setter also stores the array by reference, so later edits to individual
                ' messages raise no PropertyChanged for Messages.
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array flattens it. Each entry becomes a repeated Parameter element
        ''' directly inside the vehicle, with no wrapper. Changing this to XmlArray would change the
        ''' XML shape.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Parameter", Order:=21)>  _
        Public Property Parameter() As ParameterType()
            Get
                ' With this flattened form, Nothing and an empty array both write zero Parameter
                ' elements. This differs from the wrapped SubjectIds and Messages, where those two
                ' cases produce different XML.
                Return Me.parameterField
            End Get
            Set
                Me.parameterField = value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when ClassificationSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property Classification() As VinClassificationEnum
            Get
                Return Me.classificationField
            End Get
            Set
                ' As with Type, assigning Classification leaves ClassificationSpecified unchanged,
                ' so both must be set for the value to be sent.
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClassificationSpecified() As Boolean
            Get
                ' Defaults to False, so a new vehicle never writes Classification until this flag
                ' is turned on.
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when DispositionSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property Disposition() As ClueVehicleDispositionEnum
            Get
                Return Me.dispositionField
            End Get
            Set
                ' Disposition follows the same rule: the setter leaves DispositionSpecified alone.
                Me.dispositionField = value
                Me.RaisePropertyChanged("Disposition")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DispositionSpecified() As Boolean
            Get
                ' The serializer sets this flag to True when it reads a Disposition element, so
                ' after a read it shows whether a disposition was actually returned.
                Return Me.dispositionFieldSpecified
            End Get
            Set
                Me.dispositionFieldSpecified = value
                Me.RaisePropertyChanged("DispositionSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' VehicleClass is free text and has no link to the Classification enum. Setting one does
        ''' not change the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property VehicleClass() As String
            Get
                Return Me.vehicleClassField
            End Get
            Set
                Me.vehicleClassField = value
                Me.RaisePropertyChanged("VehicleClass")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property FieldStatusIndicator() As VehicleFieldStatusIndicator
            Get
                ' FieldStatusIndicator is a nested object, and it is omitted from the output when
                ' it is Nothing.
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property
        
        ''' <summary>
        ''' The Date members from here through SoldDate have no Specified flag, so each is always
        ''' written. An unset one goes out as Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property PlateExpirationDate() As Date
            Get
                Return Me.plateExpirationDateField
            End Get
            Set
                ' The serializer writes a Date as an xs:dateTime value, and the Kind of the stored
                ' Date affects the text. A Utc value is written with a Z suffix, a Local value
                ' with the machine's offset, and an Unspecified value with no zone.
                Me.plateExpirationDateField = value
                Me.RaisePropertyChanged("PlateExpirationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property Title() As String
            Get
                ' Title is a string even though it sits among the Date members at Order 27. Its
                ' Order still fixes its element between PlateExpirationDate and TitleIssueDate.
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property TitleIssueDate() As Date
            Get
                Return Me.titleIssueDateField
            End Get
            Set
                ' This member has no Specified flag like Year has. A document without a
                ' TitleIssueDate element leaves the property at its default after a read.
                Me.titleIssueDateField = value
                Me.RaisePropertyChanged("TitleIssueDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
        Public Property PurchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("PurchaseDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property RegistrationDate() As Date
            Get
                Return Me.registrationDateField
            End Get
            Set
                ' RegistrationDate and SoldDate follow the same always-written rule as the other
                ' Date members.
                Me.registrationDateField = value
                Me.RaisePropertyChanged("RegistrationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
        Public Property SoldDate() As Date
            Get
                Return Me.soldDateField
            End Get
            Set
                Me.soldDateField = value
                Me.RaisePropertyChanged("SoldDate")
            End Set
        End Property
        
        ''' <summary>
        ''' No item name is given here, so each entry's element name comes from the XML type name of
        ''' VinInterestedParty. A Nothing entry gets no xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=32),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property InterestedParties() As VinInterestedParty()
            Get
                Return Me.interestedPartiesField
            End Get
            Set
                ' The wrapper element takes the property's name, InterestedParties. A Nothing
                ' array writes no wrapper, and an empty array writes an empty one.
                Me.interestedPartiesField = value
                Me.RaisePropertyChanged("InterestedParties")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>
        Public Property Address() As AddressType
            Get
                ' Address and AddressFsiAttributes are separate members, so setting one never
                ' changes the other.
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=34)>
        Public Property AddressFsiAttributes() As FsiAddressAttributes
            Get
                ' This nested object is omitted when it is Nothing and is otherwise written as one
                ' child element at Order 34.
                Return Me.addressFsiAttributesField
            End Get
            Set
                Me.addressFsiAttributesField = value
                Me.RaisePropertyChanged("AddressFsiAttributes")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=35)>  _
        Public Property BrandedIndicator() As String
            Get
                ' BrandedIndicator has the highest Order in this class, 35. A new member appended
                ' after it needs a number that is not already used here.
                Return Me.brandedIndicatorField
            End Get
            Set
                Me.brandedIndicatorField = value
                Me.RaisePropertyChanged("BrandedIndicator")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach through AddHandler or through data binding that uses
        ''' INotifyPropertyChanged. The event carries no old value, only the property name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same contract as in the other report types: raised after every set, the name must match
        ''' the property exactly, and nothing happens without handlers. Protected, so derived types
        ''' can raise it for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call builds a new PropertyChangedEventArgs and passes Me as the sender. A
            ' handler attached to several vehicles can therefore tell them apart by the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
