' Holds plain data objects that XmlSerializer maps to and from XML elements in the namespace named
' on each type, with no logic beyond storing values and reporting changes. The nesting follows one
' response shape: InsPoliceReportResult carries an array of OrderReport, each OrderReport carries
' an array of AccidentReportType, and each AccidentReportType carries party, vehicle and weather
' arrays, while ClaimVehicleType and ClaimSubjectType stand alone here. Every class keeps its own
' private backing fields and shares no state with the others. Each property setter stores the
' value first and then calls its class's own RaisePropertyChanged, so INotifyPropertyChanged
' listeners observe the new value.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class AccidentReportType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing value for ServiceId; it reaches the written XML only when
        ''' serviceIdFieldSpecified is True, whatever value it holds.
        ''' </summary>
        Private serviceIdField As AccidentReportServiceId

        ''' <summary>
        ''' Presence flag tied to ServiceId by the XmlSerializer "Specified" naming convention: the
        ''' default False keeps the ServiceId element out of written XML, and reading a document
        ''' that contains ServiceId sets it to True.
        ''' </summary>
        Private serviceIdFieldSpecified As Boolean

        Private incidentIdField As String

        ''' <summary>
        ''' Date is a value type with no Specified flag here, so this element is always written; an
        ''' instance whose date was never set serializes Date.MinValue, 0001-01-01T00:00:00.
        ''' </summary>
        Private creationDateField As Date

        Private oriNumberField As String

        Private vendorCodeField As String

        ''' <summary>
        ''' The vendor, state and local report numbers are three independent strings; nothing in
        ''' this class requires any of them or checks that they agree.
        ''' </summary>
        Private vendorReportNumberField As String

        Private stateReportNumberField As String

        Private localReportNumberField As String

        Private stateAbbrField As String

        ''' <summary>
        ''' Opaque string stored and written unchanged; this class neither computes nor verifies it.
        ''' </summary>
        Private reportHashKeyField As String

        ''' <summary>
        ''' Like creationDateField this is always written; the time of loss is kept apart in
        ''' lossTimeField as free text, and this class never merges the two into one Date.
        ''' </summary>
        Private lossDateField As Date

        Private lossTimeField As String

        Private lossCityField As String

        Private lossCountyField As String

        Private lossStreetField As String

        Private lossCrossStreetField As String

        Private precinctField As String

        ''' <summary>
        ''' Kept as text rather than Boolean, so whatever token the XML carries is stored and
        ''' written back unchanged.
        ''' </summary>
        Private fatalityField As String

        ''' <summary>
        ''' Coordinates are strings, not numbers: values round-trip exactly as received, and no
        ''' parsing or range check happens here, so callers doing arithmetic must convert and handle
        ''' bad text themselves.
        ''' </summary>
        Private latitudeField As String

        Private longitudeField As String

        ''' <summary>
        ''' Serialized as a PartyTypes wrapper element holding one PartyType child per entry; a
        ''' Nothing array leaves out the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        Private partyTypesField() As AccidentReportSubjectResponse

        ''' <summary>
        ''' Same wrapper layout as partyTypesField, with items named VehicleInfo.
        ''' </summary>
        Private vehicleInfosField() As AccidentVehicleResponse

        ''' <summary>
        ''' The postal code parts are kept as two independent strings with no length or digit checks
        ''' in this class.
        ''' </summary>
        Private zip4Field As String

        Private zip5Field As String

        ''' <summary>
        ''' Dispatch time is also text, independent of lossTimeField; no ordering between the two
        ''' times is checked.
        ''' </summary>
        Private dispatchTimeField As String

        ''' <summary>
        ''' The serializer writes array items in index order, so the order of conditions given here
        ''' is the order they appear under the WeatherConditions wrapper.
        ''' </summary>
        Private weatherConditionsField() As CodeDescriptionNVPair

        Private photographsTakenField As String

        '''<remarks/>
        Public Property ServiceId() As AccidentReportServiceId
            Get
                Return Me.serviceIdField
            End Get
            Set
                Me.serviceIdField = value
                ' The event fires after the field is assigned, so a handler reading ServiceId sees
                ' the new value; it fires on every assignment, even when the value is unchanged,
                ' because no equality check is made. Every setter in this file follows this same
                ' store-then-notify order.
                Me.RaisePropertyChanged("ServiceId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ServiceIdSpecified() As Boolean
            Get
                Return Me.serviceIdFieldSpecified
            End Get
            Set
                ' Assigning ServiceId never changes this flag, so code building an outgoing object
                ' must set both, otherwise the ServiceId value is silently dropped from the XML.
                Me.serviceIdFieldSpecified = value
                Me.RaisePropertyChanged("ServiceIdSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property IncidentId() As String
            Get
                Return Me.incidentIdField
            End Get
            Set
                Me.incidentIdField = value
                ' XmlSerializer fills objects through these same setters, so PropertyChanged also
                ' fires while a document is read, but only handlers attached before
                ' deserialization hear it, and a freshly created object has none.
                Me.RaisePropertyChanged("IncidentId")
            End Set
        End Property

        '''<remarks/>
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
                Me.RaisePropertyChanged("CreationDate")
            End Set
        End Property

        '''<remarks/>
        Public Property OriNumber() As String
            Get
                Return Me.oriNumberField
            End Get
            Set
                Me.oriNumberField = value
                Me.RaisePropertyChanged("OriNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property VendorCode() As String
            Get
                Return Me.vendorCodeField
            End Get
            Set
                Me.vendorCodeField = value
                Me.RaisePropertyChanged("VendorCode")
            End Set
        End Property

        '''<remarks/>
        Public Property VendorReportNumber() As String
            Get
                Return Me.vendorReportNumberField
            End Get
            Set
                Me.vendorReportNumberField = value
                Me.RaisePropertyChanged("VendorReportNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property StateReportNumber() As String
            Get
                Return Me.stateReportNumberField
            End Get
            Set
                Me.stateReportNumberField = value
                Me.RaisePropertyChanged("StateReportNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property LocalReportNumber() As String
            Get
                Return Me.localReportNumberField
            End Get
            Set
                Me.localReportNumberField = value
                Me.RaisePropertyChanged("LocalReportNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property StateAbbr() As String
            Get
                Return Me.stateAbbrField
            End Get
            Set
                Me.stateAbbrField = value
                Me.RaisePropertyChanged("StateAbbr")
            End Set
        End Property

        '''<remarks/>
        Public Property ReportHashKey() As String
            Get
                Return Me.reportHashKeyField
            End Get
            Set
                Me.reportHashKeyField = value
                Me.RaisePropertyChanged("ReportHashKey")
            End Set
        End Property

        '''<remarks/>
        Public Property LossDate() As Date
            Get
                Return Me.lossDateField
            End Get
            Set
                ' No conversion or time-zone adjustment is applied; the Date's Kind is whatever
                ' the caller or the serializer supplied.
                Me.lossDateField = value
                Me.RaisePropertyChanged("LossDate")
            End Set
        End Property

        '''<remarks/>
        Public Property LossTime() As String
            Get
                Return Me.lossTimeField
            End Get
            Set
                Me.lossTimeField = value
                Me.RaisePropertyChanged("LossTime")
            End Set
        End Property

        '''<remarks/>
        Public Property LossCity() As String
            Get
                Return Me.lossCityField
            End Get
            Set
                Me.lossCityField = value
                Me.RaisePropertyChanged("LossCity")
            End Set
        End Property

        '''<remarks/>
        Public Property LossCounty() As String
            Get
                Return Me.lossCountyField
            End Get
            Set
                Me.lossCountyField = value
                Me.RaisePropertyChanged("LossCounty")
            End Set
        End Property

        '''<remarks/>
        Public Property LossStreet() As String
            Get
                Return Me.lossStreetField
            End Get
            Set
                Me.lossStreetField = value
                Me.RaisePropertyChanged("LossStreet")
            End Set
        End Property

        '''<remarks/>
        Public Property LossCrossStreet() As String
            Get
                Return Me.lossCrossStreetField
            End Get
            Set
                Me.lossCrossStreetField = value
                Me.RaisePropertyChanged("LossCrossStreet")
            End Set
        End Property

        '''<remarks/>
        Public Property Precinct() As String
            Get
                Return Me.precinctField
            End Get
            Set
                Me.precinctField = value
                Me.RaisePropertyChanged("Precinct")
            End Set
        End Property

        '''<remarks/>
        Public Property Fatality() As String
            Get
                Return Me.fatalityField
            End Get
            Set
                Me.fatalityField = value
                Me.RaisePropertyChanged("Fatality")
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
        <System.Xml.Serialization.XmlArrayItemAttribute("PartyType", IsNullable:=False)>
        Public Property PartyTypes() As AccidentReportSubjectResponse()
            Get
                ' The stored array itself is returned, so replacing an element in place changes
                ' this object without raising PropertyChanged; only assigning a whole new array
                ' notifies listeners.
                Return Me.partyTypesField
            End Get
            Set
                Me.partyTypesField = value
                Me.RaisePropertyChanged("PartyTypes")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("VehicleInfo", IsNullable:=False)>
        Public Property VehicleInfos() As AccidentVehicleResponse()
            Get
                Return Me.vehicleInfosField
            End Get
            Set
                Me.vehicleInfosField = value
                Me.RaisePropertyChanged("VehicleInfos")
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
        Public Property DispatchTime() As String
            Get
                Return Me.dispatchTimeField
            End Get
            Set
                Me.dispatchTimeField = value
                Me.RaisePropertyChanged("DispatchTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("WeatherCondition", IsNullable:=False)>
        Public Property WeatherConditions() As CodeDescriptionNVPair()
            Get
                Return Me.weatherConditionsField
            End Get
            Set
                Me.weatherConditionsField = value
                Me.RaisePropertyChanged("WeatherConditions")
            End Set
        End Property

        '''<remarks/>
        Public Property PhotographsTaken() As String
            Get
                Return Me.photographsTakenField
            End Get
            Set
                Me.photographsTakenField = value
                Me.RaisePropertyChanged("PhotographsTaken")
            End Set
        End Property

        ''' <summary>
        ''' Declared separately in each class; events raised by a nested object, such as an
        ''' AccidentReportType inside AccidentReports, do not bubble up to the containing
        ''' OrderReport.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Builds PropertyChangedEventArgs from the literal name each setter passes; RaiseEvent
        ''' does nothing when no handler is attached, so no null check is needed. The literals must
        ''' match the property names exactly, so renaming a property means updating its string too
        ''' or bound listeners will stop updating.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class OrderReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Report type and description are free text stored as received; this class does not tie
        ''' ReportType to which of ReportData, ReportImage or AccidentReports is filled.
        ''' </summary>
        Private reportTypeField As String

        Private reportDescField As String

        Private reportDataField As String

        ''' <summary>
        ''' Raw bytes in memory; the base64Binary data type on ReportImage makes the serializer
        ''' write them as base64 text and decode that text back to bytes on read.
        ''' </summary>
        Private reportImageField() As Byte

        ''' <summary>
        ''' Each entry serializes as an AccidentReport element inside an AccidentReports wrapper, so
        ''' one ordered report can carry several accident reports.
        ''' </summary>
        Private accidentReportsField() As AccidentReportType

        '''<remarks/>
        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        '''<remarks/>
        Public Property ReportDesc() As String
            Get
                Return Me.reportDescField
            End Get
            Set
                Me.reportDescField = value
                Me.RaisePropertyChanged("ReportDesc")
            End Set
        End Property

        '''<remarks/>
        Public Property ReportData() As String
            Get
                Return Me.reportDataField
            End Get
            Set
                Me.reportDataField = value
                Me.RaisePropertyChanged("ReportData")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>
        Public Property ReportImage() As Byte()
            Get
                Return Me.reportImageField
            End Get
            Set
                ' The array is stored by reference, so later changes to the caller's byte array
                ' also change this report's image without any notification.
                Me.reportImageField = value
                Me.RaisePropertyChanged("ReportImage")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("AccidentReport", IsNullable:=False)>
        Public Property AccidentReports() As AccidentReportType()
            Get
                Return Me.accidentReportsField
            End Get
            Set
                Me.accidentReportsField = value
                Me.RaisePropertyChanged("AccidentReports")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same store-then-notify helper as in AccidentReportType, scoped to this class's own
        ''' PropertyChanged event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InsPoliceReportResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private orderDateField As Date

        Private orderIdField As String

        Private orderReportsField() As OrderReport

        ''' <summary>
        ''' Availability is reported as a code, a description and a reason code, all free strings
        ''' with no enumeration or consistency check.
        ''' </summary>
        Private reportAvailabilityStatusCodeField As String

        ''' <summary>
        ''' OrderId and RulesOrderId are two distinct identifiers held side by side; nothing here
        ''' links or validates them.
        ''' </summary>
        Private rulesOrderIdField As String

        Private reportAvailabilityStatusDescriptionField As String

        Private reportAvailabilityReasonCodeField As String

        ''' <summary>
        ''' Written under a TATResponses wrapper with Response items; it comes last because its
        ''' Order is 7.
        ''' </summary>
        Private tATResponsesField() As TATResponseType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property OrderDate() As Date
            Get
                Return Me.orderDateField
            End Get
            Set
                Me.orderDateField = value
                ' Unlike AccidentReportType, every element in this class carries an explicit Order
                ' value, fixing the written sequence as OrderDate, OrderId, OrderReports, then the
                ' status code, RulesOrderId, status description and reason code, then
                ' TATResponses.
                Me.RaisePropertyChanged("OrderDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set
                Me.orderIdField = value
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),
         System.Xml.Serialization.XmlArrayItemAttribute("Report", IsNullable:=False)>
        Public Property OrderReports() As OrderReport()
            Get
                Return Me.orderReportsField
            End Get
            Set
                ' Once Order is used on one member, XmlSerializer requires it on every element and
                ' array member of the class, so any property added here needs its own unique Order
                ' value or building the serializer fails.
                Me.orderReportsField = value
                Me.RaisePropertyChanged("OrderReports")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property ReportAvailabilityStatusCode() As String
            Get
                Return Me.reportAvailabilityStatusCodeField
            End Get
            Set
                Me.reportAvailabilityStatusCodeField = value
                Me.RaisePropertyChanged("ReportAvailabilityStatusCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property RulesOrderId() As String
            Get
                Return Me.rulesOrderIdField
            End Get
            Set
                Me.rulesOrderIdField = value
                Me.RaisePropertyChanged("RulesOrderId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property ReportAvailabilityStatusDescription() As String
            Get
                Return Me.reportAvailabilityStatusDescriptionField
            End Get
            Set
                Me.reportAvailabilityStatusDescriptionField = value
                Me.RaisePropertyChanged("ReportAvailabilityStatusDescription")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property ReportAvailabilityReasonCode() As String
            Get
                Return Me.reportAvailabilityReasonCodeField
            End Get
            Set
                Me.reportAvailabilityReasonCodeField = value
                Me.RaisePropertyChanged("ReportAvailabilityReasonCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),
         System.Xml.Serialization.XmlArrayItemAttribute("Response", IsNullable:=False)>
        Public Property TATResponses() As TATResponseType()
            Get
                ' The stored array is handed out directly; callers adding responses must assign a
                ' new array, since arrays cannot grow in place.
                Return Me.tATResponsesField
            End Get
            Set
                Me.tATResponsesField = value
                Me.RaisePropertyChanged("TATResponses")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ClaimVehicleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The four vehicle elements are written in Order 0 to 3 as Vin, Year, Make, Model.
        ''' </summary>
        Private vinField As String

        ''' <summary>
        ''' Model year is text, so a value like 2015 is kept as the characters 2015 and no numeric
        ''' range is enforced.
        ''' </summary>
        Private yearField As String

        Private makeField As String

        Private modelField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Vin() As String
            Get
                Return Me.vinField
            End Get
            Set
                ' Stored as given, with no length or character check on the identifier.
                Me.vinField = value
                Me.RaisePropertyChanged("Vin")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ClaimSubjectType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Written first, at Order 0, as the Name element.
        ''' </summary>
        Private nameField As Name

        ''' <summary>
        ''' Written second, at Order 1, as the Address element; a Nothing value leaves the element
        ''' out.
        ''' </summary>
        Private addressField As AddressType

        ''' <summary>
        ''' Serialized as an XML attribute on the element that holds this subject rather than as a
        ''' child element; attributes take no part in Order sequencing, so it needs no Order value
        ''' while its siblings do.
        ''' </summary>
        Private subjectIndicatorField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property SubjectIndicator() As String
            Get
                Return Me.subjectIndicatorField
            End Get
            Set
                ' A Nothing value omits the attribute entirely on write.
                Me.subjectIndicatorField = value
                Me.RaisePropertyChanged("SubjectIndicator")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
