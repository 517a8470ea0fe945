' Holds the parts of a watercraft report as plain XML data classes, for XmlSerializer to fill from
' a service response or write back out, with change notifications for any bound view.
' InsWaterCraftReportDescription is the hub: it holds two InsWaterCraftReportMeasurements, two
' InsWaterCraftReportPort and one InsWaterCraftReportManufacture, which in turn holds two
' InsWaterCraftReportAddress. InsWaterCraftReportRegistration and InsWaterCraftReportTitle stand
' alone and reference none of the others. Every class has the same shape: private backing fields,
' public properties whose setters store the value and then call RaisePropertyChanged, and one
' PropertyChanged event. No setter validates, converts or compares values, so state only changes
' through plain assignment.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Registration data for one craft. Because the XmlType namespace is set on the class, its
    ''' child elements are read and written in that namespace, so XML that omits the namespace will
    ''' not bind to these properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportRegistration
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields stay Nothing until a setter or the serializer assigns them, and the
        ''' serializer leaves a Nothing string out of the XML entirely.
        ''' </summary>
        Private stateOriginField As String
        
        Private stateOriginNameField As String
        
        Private numberField As String
        
        ''' <summary>
        ''' Unlike ModelYear or YearBuilt, the three Date fields have no Specified flag, so they are
        ''' always written; an unset date goes out as DateTime.MinValue, for example
        ''' 0001-01-01T00:00:00.
        ''' </summary>
        Private registrateDateField As Date
        
        Private expirationDateField As Date
        
        Private statusField As String
        
        Private renewDateField As Date
        
        Private decalNumberField As String
        
        Private prevPlateStateField As String
        
        '''<remarks/>
        Public Property StateOrigin() As String
            Get
                Return Me.stateOriginField
            End Get
            Set
                Me.stateOriginField = value
                ' The string passed here must match the property name exactly, because listeners
                ' use it to decide which value to re-read; renaming the property means changing
                ' this literal as well.
                Me.RaisePropertyChanged("StateOrigin")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateOriginName() As String
            Get
                Return Me.stateOriginNameField
            End Get
            Set
                Me.stateOriginNameField = value
                Me.RaisePropertyChanged("StateOriginName")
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
        Public Property RegistrateDate() As Date
            Get
                Return Me.registrateDateField
            End Get
            Set
                ' Any Date value is stored as given, including its Kind, and the setter does no
                ' range check, so a renewal before registration is kept as is.
                Me.registrateDateField = value
                Me.RaisePropertyChanged("RegistrateDate")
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
        Public Property RenewDate() As Date
            Get
                Return Me.renewDateField
            End Get
            Set
                Me.renewDateField = value
                Me.RaisePropertyChanged("RenewDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DecalNumber() As String
            Get
                Return Me.decalNumberField
            End Get
            Set
                Me.decalNumberField = value
                Me.RaisePropertyChanged("DecalNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrevPlateState() As String
            Get
                Return Me.prevPlateStateField
            End Get
            Set
                Me.prevPlateStateField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' so a listener that writes back into this property on notification would keep
                ' raising events.
                Me.RaisePropertyChanged("PrevPlateState")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly; that field is Nothing until a handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every property setter funnels through here after storing its value, so listeners always
        ''' see the new value when they are called. It is Protected so a derived class can raise the
        ''' event for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot leave the code invoking Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the notification is skipped and the setter has done nothing
            ' beyond storing the value.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Descriptive record for one vessel; four of its properties point to the nested measurement,
    ''' port and manufacture objects declared below, which the serializer writes as child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportDescription
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private hullNumberField As String
        
        Private vesselIdField As String
        
        Private vesselDatabaseKeyField As String
        
        Private partyIdNumberField As String
        
        Private iMONumberField As String
        
        Private callSignField As String
        
        Private propulsionField As String
        
        Private vesselTypeField As String
        
        Private fuelField As String
        
        Private hullTypeField As String
        
        Private useField As String
        
        ''' <summary>
        ''' ModelYear pairs with modelYearFieldSpecified: XmlSerializer writes the ModelYear element
        ''' only while the flag is True, and sets the flag to True when it reads that element.
        ''' </summary>
        Private modelYearField As Integer
        
        Private modelYearFieldSpecified As Boolean
        
        Private vesselNameField As String
        
        Private classField As String
        
        Private makeField As String
        
        Private modelField As String
        
        ''' <summary>
        ''' Sizes, weight and price are carried as text, so whatever the service sends, including
        ''' units or blanks, is kept verbatim and nothing here parses or checks it as a number.
        ''' </summary>
        Private lengthField As String
        
        Private widthField As String
        
        Private weightField As String
        
        Private color1Field As String
        
        Private color2Field As String
        
        Private toiletField As String
        
        Private coastGuardNumberField As String
        
        Private statePurchasedField As String
        
        Private purchaseDateField As Date
        
        Private dealerField As String
        
        Private purchasePriceField As String
        
        ''' <summary>
        ''' NewOrUsed is a Boolean with its own Specified flag; without that flag a False value
        ''' could not be told apart from a missing element.
        ''' </summary>
        Private newOrUsedField As Boolean
        
        Private newOrUsedFieldSpecified As Boolean
        
        ''' <summary>
        ''' These object fields stay Nothing until assigned, and the serializer skips a Nothing
        ''' reference, so callers must check before reading nested values.
        ''' </summary>
        Private registeredMeasurementsField As InsWaterCraftReportMeasurements
        
        ''' <summary>
        ''' The same InsWaterCraftReportMeasurements type serves both this field and
        ''' registeredMeasurementsField, so one instance can be held in both places at once.
        ''' </summary>
        Private internationalTonnageConventionField As InsWaterCraftReportMeasurements
        
        Private hailingPortField As InsWaterCraftReportPort
        
        Private homePortField As InsWaterCraftReportPort
        
        Private manufactureField As InsWaterCraftReportManufacture
        
        Private hPAsternField As String
        
        Private hPAheadField As String
        
        Private fleetIdField As String
        
        '''<remarks/>
        Public Property HullNumber() As String
            Get
                Return Me.hullNumberField
            End Get
            Set
                Me.hullNumberField = value
                Me.RaisePropertyChanged("HullNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VesselId() As String
            Get
                Return Me.vesselIdField
            End Get
            Set
                Me.vesselIdField = value
                Me.RaisePropertyChanged("VesselId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VesselDatabaseKey() As String
            Get
                Return Me.vesselDatabaseKeyField
            End Get
            Set
                Me.vesselDatabaseKeyField = value
                Me.RaisePropertyChanged("VesselDatabaseKey")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PartyIdNumber() As String
            Get
                Return Me.partyIdNumberField
            End Get
            Set
                Me.partyIdNumberField = value
                Me.RaisePropertyChanged("PartyIdNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IMONumber() As String
            Get
                Return Me.iMONumberField
            End Get
            Set
                Me.iMONumberField = value
                Me.RaisePropertyChanged("IMONumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CallSign() As String
            Get
                Return Me.callSignField
            End Get
            Set
                Me.callSignField = value
                Me.RaisePropertyChanged("CallSign")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Propulsion() As String
            Get
                Return Me.propulsionField
            End Get
            Set
                Me.propulsionField = value
                Me.RaisePropertyChanged("Propulsion")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VesselType() As String
            Get
                Return Me.vesselTypeField
            End Get
            Set
                Me.vesselTypeField = value
                Me.RaisePropertyChanged("VesselType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fuel() As String
            Get
                Return Me.fuelField
            End Get
            Set
                Me.fuelField = value
                Me.RaisePropertyChanged("Fuel")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HullType() As String
            Get
                Return Me.hullTypeField
            End Get
            Set
                Me.hullTypeField = value
                Me.RaisePropertyChanged("HullType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Use() As String
            Get
                Return Me.useField
            End Get
            Set
                Me.useField = value
                Me.RaisePropertyChanged("Use")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModelYear() As Integer
            Get
                Return Me.modelYearField
            End Get
            Set
                ' Assigning ModelYear does not set ModelYearSpecified; a caller building XML must
                ' set both, or for example ModelYear = 2015 is silently left out of the output.
                Me.modelYearField = value
                Me.RaisePropertyChanged("ModelYear")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ModelYearSpecified() As Boolean
            Get
                ' This flag carries XmlIgnore, so it never appears as an element; the serializer
                ' only reads it to decide whether to write ModelYear.
                Return Me.modelYearFieldSpecified
            End Get
            Set
                ' Setting this to False after deserialization hides ModelYear from the next
                ' serialization while keeping the stored year in memory.
                Me.modelYearFieldSpecified = value
                Me.RaisePropertyChanged("ModelYearSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VesselName() As String
            Get
                Return Me.vesselNameField
            End Get
            Set
                Me.vesselNameField = value
                Me.RaisePropertyChanged("VesselName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Class]() As String
            Get
                ' The property is written [Class] because Class is a Visual Basic keyword; the
                ' brackets only escape the name, and both the XML element and the change
                ' notification use the plain name Class.
                Return Me.classField
            End Get
            Set
                Me.classField = value
                Me.RaisePropertyChanged("Class")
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
        Public Property Length() As String
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
                Me.RaisePropertyChanged("Length")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Width() As String
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
                Me.RaisePropertyChanged("Width")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Weight() As String
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Color1() As String
            Get
                Return Me.color1Field
            End Get
            Set
                Me.color1Field = value
                Me.RaisePropertyChanged("Color1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Color2() As String
            Get
                Return Me.color2Field
            End Get
            Set
                Me.color2Field = value
                Me.RaisePropertyChanged("Color2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Toilet() As String
            Get
                Return Me.toiletField
            End Get
            Set
                Me.toiletField = value
                Me.RaisePropertyChanged("Toilet")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoastGuardNumber() As String
            Get
                Return Me.coastGuardNumberField
            End Get
            Set
                Me.coastGuardNumberField = value
                Me.RaisePropertyChanged("CoastGuardNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StatePurchased() As String
            Get
                Return Me.statePurchasedField
            End Get
            Set
                Me.statePurchasedField = value
                ' Purchase fields are independent of each other, so a purchase date can be present
                ' without a state, dealer or price, and each missing string is simply omitted on
                ' output.
                Me.RaisePropertyChanged("StatePurchased")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseDate() As Date
            Get
                ' PurchaseDate has no Specified flag, so a report without a purchase date still
                ' carries DateTime.MinValue here rather than an empty value.
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("PurchaseDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Dealer() As String
            Get
                Return Me.dealerField
            End Get
            Set
                Me.dealerField = value
                Me.RaisePropertyChanged("Dealer")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchasePrice() As String
            Get
                Return Me.purchasePriceField
            End Get
            Set
                Me.purchasePriceField = value
                Me.RaisePropertyChanged("PurchasePrice")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewOrUsed() As Boolean
            Get
                Return Me.newOrUsedField
            End Get
            Set
                ' As with ModelYear, assigning here leaves NewOrUsedSpecified untouched; set it to
                ' True if the value must be written out.
                Me.newOrUsedField = value
                Me.RaisePropertyChanged("NewOrUsed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NewOrUsedSpecified() As Boolean
            Get
                ' When reading XML, a False here after deserialization means the element was
                ' absent, not that the value is False.
                Return Me.newOrUsedFieldSpecified
            End Get
            Set
                Me.newOrUsedFieldSpecified = value
                Me.RaisePropertyChanged("NewOrUsedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegisteredMeasurements() As InsWaterCraftReportMeasurements
            Get
                ' The getter returns the stored reference, not a copy, so changing its members
                ' changes this report directly; those changes raise PropertyChanged on the nested
                ' object, not on this one.
                Return Me.registeredMeasurementsField
            End Get
            Set
                Me.registeredMeasurementsField = value
                Me.RaisePropertyChanged("RegisteredMeasurements")
            End Set
        End Property
        
        '''<remarks/>
        Public Property InternationalTonnageConvention() As InsWaterCraftReportMeasurements
            Get
                Return Me.internationalTonnageConventionField
            End Get
            Set
                Me.internationalTonnageConventionField = value
                Me.RaisePropertyChanged("InternationalTonnageConvention")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HailingPort() As InsWaterCraftReportPort
            Get
                Return Me.hailingPortField
            End Get
            Set
                ' Assigning one InsWaterCraftReportPort to both HailingPort and HomePort makes
                ' them share state, and the serializer then writes the same values under both
                ' elements.
                Me.hailingPortField = value
                Me.RaisePropertyChanged("HailingPort")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HomePort() As InsWaterCraftReportPort
            Get
                Return Me.homePortField
            End Get
            Set
                Me.homePortField = value
                Me.RaisePropertyChanged("HomePort")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Manufacture() As InsWaterCraftReportManufacture
            Get
                Return Me.manufactureField
            End Get
            Set
                Me.manufactureField = value
                ' Replacing the Manufacture object raises a notification here, but edits inside
                ' the existing InsWaterCraftReportManufacture do not reach listeners attached to
                ' this class.
                Me.RaisePropertyChanged("Manufacture")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HPAstern() As String
            Get
                Return Me.hPAsternField
            End Get
            Set
                Me.hPAsternField = value
                Me.RaisePropertyChanged("HPAstern")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HPAhead() As String
            Get
                Return Me.hPAheadField
            End Get
            Set
                Me.hPAheadField = value
                ' HPAstern and HPAhead are plain strings like the other measures, so no numeric
                ' form or unit is assumed by this class.
                Me.RaisePropertyChanged("HPAhead")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FleetId() As String
            Get
                Return Me.fleetIdField
            End Get
            Set
                Me.fleetIdField = value
                Me.RaisePropertyChanged("FleetId")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event rather than sharing a base type, so listeners must
        ''' subscribe to every nested object they want to track.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Works the same way as the registration class: store first, then notify only when the
        ''' hidden event field holds a delegate.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the caller's thread inside the setter, so an
                ' exception thrown by a handler propagates out of the property assignment after
                ' the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Size and tonnage figures, used twice by InsWaterCraftReportDescription: once for registered
    ''' measurements and once for the international tonnage convention figures.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportMeasurements
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All five measures are strings, so the serializer copies the text as received and a value
        ''' such as an empty string is kept distinct from Nothing, which is omitted.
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
                Me.RaisePropertyChanged("Depth")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifications raised here concern only this measurement object; the owning description
        ''' is not told when one of these values changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Port details with both State and Province, so a port outside a state-based system can still
    ''' carry a region; nothing here requires either to be filled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportPort
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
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
        
        ''' <summary>
        ''' Same pattern as the other classes: the delegate is copied before the null check so the
        ''' call cannot hit a handler list that emptied in between.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Build details for a vessel, held by InsWaterCraftReportDescription.Manufacture, with two
    ''' nested addresses for where the hull was built and where the build was completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportManufacture
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private shipYardField As String
        
        ''' <summary>
        ''' YearBuilt follows the same Specified pattern as ModelYear: it defaults to 0 and is
        ''' written only while yearBuiltFieldSpecified is True.
        ''' </summary>
        Private yearBuiltField As Integer
        
        Private yearBuiltFieldSpecified As Boolean
        
        ''' <summary>
        ''' Both address fields use InsWaterCraftReportAddress and default to Nothing, so either can
        ''' be absent in a report.
        ''' </summary>
        Private hullBuildAddressField As InsWaterCraftReportAddress
        
        Private completeBuildAddressField As InsWaterCraftReportAddress
        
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
                ' Setting YearBuilt alone, for example to 1998, leaves YearBuiltSpecified False
                ' and the year out of the XML until the flag is set as well.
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
                ' The serializer sets this to True when a YearBuilt element is present, so it is
                ' the way to tell a real year from the default 0 after reading a report.
                Me.yearBuiltFieldSpecified = value
                Me.RaisePropertyChanged("YearBuiltSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HullBuildAddress() As InsWaterCraftReportAddress
            Get
                Return Me.hullBuildAddressField
            End Get
            Set
                Me.hullBuildAddressField = value
                Me.RaisePropertyChanged("HullBuildAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompleteBuildAddress() As InsWaterCraftReportAddress
            Get
                Return Me.completeBuildAddressField
            End Get
            Set
                Me.completeBuildAddressField = value
                Me.RaisePropertyChanged("CompleteBuildAddress")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The notification names the property by string, matching the literal passed by each
        ''' setter in this class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Location of a build site with State, Province and Country as separate optional strings; no
    ''' field depends on another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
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
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notify pattern again; no base class is shared, so any change to how notifications
        ''' work must be repeated in every class here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Title record for a craft, independent of the description and registration classes, with one
    ''' date and the rest as text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsWaterCraftReportTitle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionTypeField As String
        
        Private stateField As String
        
        Private statusField As String
        
        Private numberField As String
        
        ''' <summary>
        ''' IssueDate has no Specified flag and is always serialized, so an unset title still
        ''' reports DateTime.MinValue as its issue date.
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
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Type() As String
            Get
                ' Type is accepted as a property name here because VB resolves it in context; the
                ' XML element and the notification both use the name Type.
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
        
        ''' <summary>
        ''' Listeners attached here hear about title changes only; there is no link between this
        ''' event and those of the other classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by each title setter after storing the value; with no handler attached the call
        ''' returns without doing anything.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' A new PropertyChangedEventArgs is built on each call, so every notification
                ' carries only the name of the property just set.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
