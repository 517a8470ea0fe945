' Holds data that XmlSerializer reads and writes as elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. The types are a universal address and
' the parts of a watercraft report: engine, lien holder, title, address, manufacture, port and
' measurements. Each class keeps one private backing field per property, and every setter writes
' that field and then calls the class's own RaisePropertyChanged, which fires
' INotifyPropertyChanged.PropertyChanged with the property's name. WaterCraftReport2Manufacture
' nests two WaterCraftReport2Address objects and the lien holder nests an AddressGeoType, so a
' filled-in report is a tree of these objects. Optional value-type members are paired with an
' XmlIgnore'd Specified flag, which the serializer reads and writes to decide whether the element
' appears.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class LEIRUniversalAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The backing fields keep values exactly as they were assigned or deserialized, with no
        ''' trimming, validation or defaulting, so a string that was never set stays Nothing. With
        ''' no XmlElement attribute shown on the properties, each XML element takes its name from
        ''' the property, so renaming a property changes the XML it reads and writes.
        ''' </summary>
        Private streetNumberField As String
        
        Private streetPreDirectionField As String
        
        Private streetNameField As String
        
        Private streetSuffixField As String
        
        Private streetPostDirectionField As String
        
        Private unitDesignationField As String
        
        Private unitNumberField As String
        
        ''' <summary>
        ''' The two free-form address lines sit beside the parsed street parts (number,
        ''' pre-direction, name, suffix, post-direction, unit). Nothing here keeps the two forms
        ''' consistent, and either form can be filled while the other is left empty.
        ''' </summary>
        Private streetAddress1Field As String
        
        Private streetAddress2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        ''' <summary>
        ''' Zip5 and Zip4 are strings, so leading zeros survive a round trip: "02134" stays "02134",
        ''' whereas an Integer would hold 2134. Length and digit content are not checked.
        ''' </summary>
        Private zip5Field As String
        
        Private zip4Field As String
        
        Private countyField As String
        
        Private postalCodeField As String
        
        ''' <summary>
        ''' The combined state, city and zip text is stored separately from State, City and Zip5.
        ''' Setting those three does not rebuild this value, and setting this value does not split
        ''' it into them.
        ''' </summary>
        Private stateCityZipField As String
        
        ''' <summary>
        ''' Latitude and Longitude are held as text, not numbers. Any parsing to Double is left to
        ''' callers, and the result depends on the culture they parse with if the text uses a
        ''' decimal point.
        ''' </summary>
        Private latitudeField As String
        
        Private longitudeField As String
        
        Private countryField As String
        
        Private provinceField As String
        
        ''' <summary>
        ''' Boolean defaults to False. The serializer cannot tell an unset False from a deliberate
        ''' False unless isForeignFieldSpecified is also considered.
        ''' </summary>
        Private isForeignField As Boolean
        
        ''' <summary>
        ''' This is the XmlSerializer Specified companion for isForeignField. When it is False,
        ''' IsForeign is left out of the output. When the IsForeign element is present on input, the
        ''' serializer sets it to True.
        ''' </summary>
        Private isForeignFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property StreetNumber() As String
            Get
                ' Getters return the stored field directly, with no lazy creation or fallback
                ' value.
                Return Me.streetNumberField
            End Get
            Set
                ' The setter stores the value without comparing it to the old one, so assigning
                ' the same value again still raises PropertyChanged.
                Me.streetNumberField = value
                ' The event argument is a string literal and must match the property name exactly,
                ' or bound listeners will not refresh. A renamed property needs this literal
                ' renamed with it.
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set
                ' Like every setter in these classes, the field is assigned before the event
                ' fires. Handlers therefore read the new value, and if a handler throws, the field
                ' keeps the new value anyway.
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property
        
        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                ' PostalCode is a separate field from Zip5 and Zip4. None of the setters copies or
                ' derives one from the others.
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                ' Country and Province are independent strings. Setting them does not change
                ' IsForeign, and setting IsForeign does not change them.
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsForeign() As Boolean
            Get
                Return Me.isForeignField
            End Get
            Set
                ' Setting IsForeign leaves IsForeignSpecified alone. To emit the value, including
                ' False, a caller must also set IsForeignSpecified to True. For example, IsForeign
                ' = False with IsForeignSpecified = True writes the element with value false,
                ' while the same IsForeign with IsForeignSpecified = False writes nothing.
                Me.isForeignField = value
                Me.RaisePropertyChanged("IsForeign")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsForeignSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself, but XmlSerializer still uses it
                ' by naming convention to gate the IsForeign element.
                Return Me.isForeignFieldSpecified
            End Get
            Set
                ' Changing this flag raises its own PropertyChanged notification, separate from
                ' IsForeign's, so a listener sees two events when both are set.
                Me.isForeignFieldSpecified = value
                Me.RaisePropertyChanged("IsForeignSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here. The event is raised only through RaisePropertyChanged, once
        ''' per setter call.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications. Each class in this namespace has
        ''' its own copy, since they do not share a base class beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so a setter
            ' works the same with or without subscribers. When handlers are attached, they run
            ' synchronously on the setter's thread before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Engine
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Engine number and horsepower are kept as text, so values with letters, units or ranges
        ''' pass through untouched and nothing converts them to numbers.
        ''' </summary>
        Private numberField As String
        
        Private horsePowerField As String
        
        Private makeField As String
        
        Private modelField As String
        
        ''' <summary>
        ''' Integer defaults to 0. Without yearFieldSpecified, an unset year and a year of 0 look
        ''' the same.
        ''' </summary>
        Private yearField As Integer
        
        ''' <summary>
        ''' This is the Specified companion for yearField: the Year element is written only when
        ''' this is True, and the serializer sets it to True when Year is read from input.
        ''' </summary>
        Private yearFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                ' Notification names are per class, so "Number" here and "Number" on
                ' WaterCraftReport2Title are unrelated events on different objects.
                Me.RaisePropertyChanged("Number")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HorsePower() As String
            Get
                Return Me.horsePowerField
            End Get
            Set
                Me.horsePowerField = value
                Me.RaisePropertyChanged("HorsePower")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set
                ' Assigning Year does not set YearSpecified. For example, setting Year to 1998
                ' alone still omits the element until YearSpecified is True.
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                ' The flag is ignored as an element but read by XmlSerializer to decide whether
                ' Year is emitted.
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This event is raised only for this engine's own properties. Other report parts raise
        ''' their own events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender passed is the engine instance, so a handler shared across several engines
            ' can tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2LienHolder
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        ''' <summary>
        ''' The lien holder's address uses AddressGeoType, not WaterCraftReport2Address or
        ''' LEIRUniversalAddress. Values must be mapped by hand between these types.
        ''' </summary>
        Private addressField As AddressGeoType
        
        ''' <summary>
        ''' LienDate has no Specified companion in this class, so an unset date holds Date.MinValue
        ''' rather than being marked as absent.
        ''' </summary>
        Private lienDateField As Date
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address() As AddressGeoType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                ' This notification fires only when the Address property is reassigned. Changes
                ' made later inside the assigned address object do not raise it on the lien
                ' holder.
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LienDate() As Date
            Get
                Return Me.lienDateField
            End Get
            Set
                Me.lienDateField = value
                ' Date values pass through unchanged. No time-zone conversion or date-only
                ' truncation happens in this setter.
                Me.RaisePropertyChanged("LienDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers receive the lien holder as sender and the property name as a string.
            ' Nothing else describes the change, so handlers must read the new value back from the
            ' property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Title
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Title fields are plain strings apart from IssueDate. Type, status and transaction type
        ''' are kept as sent, with no list of allowed values enforced here.
        ''' </summary>
        Private transactionTypeField As String
        
        Private stateField As String
        
        Private statusField As String
        
        Private numberField As String
        
        ''' <summary>
        ''' Like LienDate, IssueDate has no Specified flag in this class, so a title that was never
        ''' given a date carries Date.MinValue.
        ''' </summary>
        Private issueDateField As Date
        
        Private typeField As String
        
        Private signatoryField As String
        
        '''<remarks/>
        Public Property TransactionType() As String
            Get
                Return Me.transactionTypeField
            End Get
            Set
                Me.transactionTypeField = value
                Me.RaisePropertyChanged("TransactionType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                ' The notification name "State" is the same across several classes. Listeners
                ' attached to more than one object should check the sender before acting.
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IssueDate() As Date
            Get
                Return Me.issueDateField
            End Get
            Set
                Me.issueDateField = value
                ' The event fires after the Date is stored. Because Date is a value type, the
                ' handler reads back a copy, and changing that copy does not affect the title.
                Me.RaisePropertyChanged("IssueDate")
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
        Public Property Signatory() As String
            Get
                Return Me.signatoryField
            End Get
            Set
                Me.signatoryField = value
                Me.RaisePropertyChanged("Signatory")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This event has the same shape as the one in the other classes, with the title
            ' instance as sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Address
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This address holds only city, state, province and country, with no street or postal
        ''' fields. It is the type used for the build locations in WaterCraftReport2Manufacture.
        ''' </summary>
        Private cityField As String
        
        Private stateField As String
        
        Private provinceField As String
        
        Private countryField As String
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                ' All four setters here behave the same way: store the value, then notify. None of
                ' them clears the others, so State and Province can both be filled at once.
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Notifications from a WaterCraftReport2Address are raised on that address object
            ' only. The WaterCraftReport2Manufacture that holds it does not forward them.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Manufacture
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private shipYardField As String
        
        ''' <summary>
        ''' The year built is Integer, with a Specified flag, unlike the text-based engine fields.
        ''' An unset value reads as 0.
        ''' </summary>
        Private yearBuiltField As Integer
        
        ''' <summary>
        ''' This is the Specified companion for yearBuiltField. It must be True for YearBuilt to be
        ''' written, and the serializer sets it to True when YearBuilt is present in input.
        ''' </summary>
        Private yearBuiltFieldSpecified As Boolean
        
        ''' <summary>
        ''' WaterCraftReport2Address is a class, so this field stores a reference. If the same
        ''' instance is assigned to both HullBuildAddress and CompleteBuildAddress, an edit through
        ''' one is seen through the other.
        ''' </summary>
        Private hullBuildAddressField As WaterCraftReport2Address
        
        ''' <summary>
        ''' A build address left as Nothing produces no element when serialized, and reading it back
        ''' yields Nothing, so callers should check for Nothing before using its City or State.
        ''' </summary>
        Private completeBuildAddressField As WaterCraftReport2Address
        
        '''<remarks/>
        Public Property ShipYard() As String
            Get
                Return Me.shipYardField
            End Get
            Set
                Me.shipYardField = value
                Me.RaisePropertyChanged("ShipYard")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearBuilt() As Integer
            Get
                Return Me.yearBuiltField
            End Get
            Set
                Me.yearBuiltField = value
                ' As with Year on the engine, setting YearBuilt leaves YearBuiltSpecified
                ' unchanged, so both must be set for the value to appear in the XML.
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
                Me.yearBuiltFieldSpecified = value
                Me.RaisePropertyChanged("YearBuiltSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HullBuildAddress() As WaterCraftReport2Address
            Get
                Return Me.hullBuildAddressField
            End Get
            Set
                Me.hullBuildAddressField = value
                ' The event fires when the reference is replaced, not when the existing address's
                ' fields change.
                Me.RaisePropertyChanged("HullBuildAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompleteBuildAddress() As WaterCraftReport2Address
            Get
                Return Me.completeBuildAddressField
            End Get
            Set
                Me.completeBuildAddressField = value
                Me.RaisePropertyChanged("CompleteBuildAddress")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is the manufacture instance. A handler interested in nested address
            ' changes must subscribe to each WaterCraftReport2Address separately.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Port
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The port has a name with a state or province. Both can be set, and nothing here enforces
        ''' that only one is used.
        ''' </summary>
        Private nameField As String
        
        Private stateField As String
        
        Private provinceField As String
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This raises the event for the port only, using the literal property name passed by
            ' each setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class WaterCraftReport2Measurements
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Tonnage and dimensions are strings with no unit field, so any unit or numeric format is
        ''' whatever the text carries. Arithmetic on these values needs parsing first.
        ''' </summary>
        Private grossTonsField As String
        
        Private netTonsField As String
        
        Private lengthField As String
        
        Private breadthField As String
        
        Private depthField As String
        
        '''<remarks/>
        Public Property GrossTons() As String
            Get
                Return Me.grossTonsField
            End Get
            Set
                Me.grossTonsField = value
                Me.RaisePropertyChanged("GrossTons")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NetTons() As String
            Get
                Return Me.netTonsField
            End Get
            Set
                Me.netTonsField = value
                Me.RaisePropertyChanged("NetTons")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Length() As String
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
                ' The property name Length is raised as "Length". Like the others, the literal has
                ' to be kept in step with the property if it is ever renamed.
                Me.RaisePropertyChanged("Length")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Breadth() As String
            Get
                Return Me.breadthField
            End Get
            Set
                Me.breadthField = value
                Me.RaisePropertyChanged("Breadth")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Depth() As String
            Get
                Return Me.depthField
            End Get
            Set
                Me.depthField = value
                ' Setting Depth, like every setter here, notifies even when the new text equals
                ' the old text.
                Me.RaisePropertyChanged("Depth")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This is the last notification helper in the namespace and matches the others: with
            ' no subscribers it does nothing, and with subscribers they run before the setter
            ' returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
