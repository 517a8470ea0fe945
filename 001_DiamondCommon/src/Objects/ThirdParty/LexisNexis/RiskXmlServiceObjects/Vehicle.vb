' Holds a vehicle build report and incident event details as XML-serializable data classes, each
' exposing read/write properties over private backing fields. A VehicleBuildReportResult carries
' report-level status text plus an array of VehicleBuildInfo entries, and each entry carries its
' own array of VehicleBuildFeatures. Separately, IncidentInfoSevStruct pairs a date with an array
' of SevStruct events. Every setter stores the value first and then raises PropertyChanged with
' the property's own name, so listeners see the new value when notified. No setter validates,
' trims or compares values, so assigning the same value again still raises the event.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlType namespace places this type's elements in the given ruleplan namespace, so
    ''' XmlSerializer only matches input elements qualified with that exact URI; changing it breaks
    ''' reading and writing of existing documents.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Serializable(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleBuildInfo
        Inherits Object
        Implements INotifyPropertyChanged
        
        ''' <summary>
        ''' Every vehicle field is kept as a string exactly as received, so none is parsed or
        ''' range-checked here; an absent element leaves the field Nothing.
        ''' </summary>
        Private vehicleStatusField As String
        
        Private vehicleMessageField As String
        
        Private quotebackField As String
        
        Private vINField As String
        
        Private vINSourceField As String
        
        Private yearField As String
        
        Private makeField As String
        
        Private modelField As String
        
        Private resultTypeField As String
        
        ''' <summary>
        ''' Holds a reference to the array, not a copy; editing an element inside it changes this
        ''' object without raising PropertyChanged, which fires only when the whole array is
        ''' assigned through the property.
        ''' </summary>
        Private vehicleFeaturesField() As VehicleBuildFeatures
        
        Public Property VehicleStatus() As String
            Get
                Return Me.vehicleStatusField
            End Get
            Set
                Me.vehicleStatusField = value
                ' The event is raised after the field is written, so a handler reading
                ' VehicleStatus gets the new value; every setter below keeps the same
                ' store-then-raise order.
                Me.RaisePropertyChanged("VehicleStatus")
            End Set
        End Property
        
        Public Property VehicleMessage() As String
            Get
                Return Me.vehicleMessageField
            End Get
            Set
                Me.vehicleMessageField = value
                Me.RaisePropertyChanged("VehicleMessage")
            End Set
        End Property
        
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property
        
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        Public Property VINSource() As String
            Get
                Return Me.vINSourceField
            End Get
            Set
                Me.vINSourceField = value
                Me.RaisePropertyChanged("VINSource")
            End Set
        End Property
        
        ''' <summary>
        ''' Year stays a string, so a caller that compares or sorts it treats a value such as "2015"
        ''' as text unless it converts it first.
        ''' </summary>
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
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
        
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        Public Property ResultType() As String
            Get
                Return Me.resultTypeField
            End Get
            Set
                Me.resultTypeField = value
                Me.RaisePropertyChanged("ResultType")
            End Set
        End Property
        
        ''' <summary>
        ''' Serializes the array as a VehicleFeatures wrapper element with one Feature child per
        ''' entry; IsNullable false means a Nothing entry is skipped rather than written as a nil
        ''' element.
        ''' </summary>
        <XmlArrayItemAttribute("Feature", IsNullable:=false)>  _
        Public Property VehicleFeatures() As VehicleBuildFeatures()
            Get
                Return Me.vehicleFeaturesField
            End Get
            Set
                Me.vehicleFeaturesField = value
                Me.RaisePropertyChanged("VehicleFeatures")
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the four classes declares its own event and raiser rather than sharing them
        ''' through a base class.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in is a plain string, so renaming a property without updating its
        ''' literal leaves listeners watching the old name and silently missing changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work with no
            ' subscribers, including while XmlSerializer fills the object through these setters
            ' during reading.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top-level report object: report identifiers and general status sit beside the Vehicles
    ''' array, and its Quoteback is a separate field from the one each vehicle holds.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Serializable(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleBuildReportResult
        Inherits Object
        Implements INotifyPropertyChanged
        
        Private referenceNumberField As String
        
        Private billingCodeField As String
        
        Private accountNumberField As String
        
        Private quotebackField As String
        
        Private generalStatusField As String
        
        Private generalMessageField As String
        
        ''' <summary>
        ''' VehicleCount is a separate string that is never derived from or checked against
        ''' Vehicles, so a result can state "3" while holding two entries or none.
        ''' </summary>
        Private vehicleCountField As String
        
        Private vehiclesField() As VehicleBuildInfo
        
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property
        
        Public Property BillingCode() As String
            Get
                Return Me.billingCodeField
            End Get
            Set
                Me.billingCodeField = value
                Me.RaisePropertyChanged("BillingCode")
            End Set
        End Property
        
        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
                Me.RaisePropertyChanged("AccountNumber")
            End Set
        End Property
        
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property
        
        Public Property GeneralStatus() As String
            Get
                Return Me.generalStatusField
            End Get
            Set
                Me.generalStatusField = value
                Me.RaisePropertyChanged("GeneralStatus")
            End Set
        End Property
        
        Public Property GeneralMessage() As String
            Get
                Return Me.generalMessageField
            End Get
            Set
                Me.generalMessageField = value
                Me.RaisePropertyChanged("GeneralMessage")
            End Set
        End Property
        
        Public Property VehicleCount() As String
            Get
                Return Me.vehicleCountField
            End Get
            Set
                Me.vehicleCountField = value
                Me.RaisePropertyChanged("VehicleCount")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a Vehicles element with one Vehicle child per VehicleBuildInfo; when the
        ''' array is Nothing the wrapper is omitted, and when it is empty the wrapper is written
        ''' with no children.
        ''' </summary>
        <XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As VehicleBuildInfo()
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one event entry by activity code, description and recall manufacturer, all kept as
    ''' unparsed strings.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Serializable(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class SevStruct
        Inherits Object
        Implements INotifyPropertyChanged
        
        Private activityCodeField As String
        
        Private descriptionField As String
        
        Private recallManufacturerField As String
        
        Public Property ActivityCode() As String
            Get
                Return Me.activityCodeField
            End Get
            Set
                Me.activityCodeField = value
                Me.RaisePropertyChanged("ActivityCode")
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        Public Property RecallManufacturer() As String
            Get
                Return Me.recallManufacturerField
            End Get
            Set
                Me.recallManufacturerField = value
                Me.RaisePropertyChanged("RecallManufacturer")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups SevStruct event entries under a single date.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     Serializable(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class IncidentInfoSevStruct
        Inherits Object
        Implements INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type, so an unset field holds Date.MinValue rather than Nothing and is
        ''' still written out on serialization.
        ''' </summary>
        Private dateField As [Date]
        
        Private eventDetailField() As SevStruct
        
        ''' <summary>
        ''' The brackets let the keyword Date serve as both the property name and its type; the
        ''' serialized element is named Date.
        ''' </summary>
        Public Property [Date]() As [Date]
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                ' Raised as "Date" without brackets, which matches the property name that binding
                ' sees.
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        ''' <summary>
        ''' Each SevStruct becomes an Event child under an EventDetail wrapper; Nothing entries are
        ''' dropped on writing because IsNullable is false.
        ''' </summary>
        <XmlArrayItemAttribute("Event", IsNullable:=false)>  _
        Public Property EventDetail() As SevStruct()
            Get
                Return Me.eventDetailField
            End Get
            Set
                Me.eventDetailField = value
                Me.RaisePropertyChanged("EventDetail")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can report changes to properties it adds through the same
        ''' event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
