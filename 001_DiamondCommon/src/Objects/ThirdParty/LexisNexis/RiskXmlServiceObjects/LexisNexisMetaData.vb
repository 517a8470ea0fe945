' Plain data classes that map telematics-on-demand search requests and results to and from XML in
' the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. Each class keeps its data in
' private backing fields and exposes it through properties whose setters store the value and then
' raise PropertyChanged with the property name. XmlElement Order values fix the sequence in which
' XmlSerializer writes child elements. For enum members that have a paired Specified Boolean, that
' flag decides whether the element is written at all. The search-by type groups drivers, a vehicle
' and driver-to-VIN lists, while the result type carries status, messages and nested indicator and
' attribute objects.
Option Explicit On
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskWise.SoapEnvelope
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Links one LexID and a subject indicator to a list of VINs, and appears as the
    ''' SubjectVehiclesIndicator child of the result type; the XmlType namespace places its elements
    ''' in the ruleplan namespace.
    ''' </summary>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandSubjectVehiclesIndicatorType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value makes XmlSerializer leave the LexID element out instead of writing an
        ''' empty one.
        ''' </summary>
        Private lexIDField As String

        ''' <summary>
        ''' Has no Specified companion, so this enum is always written; until it is set it holds the
        ''' enum's zero value.
        ''' </summary>
        Private subjectIndicatorField As TelematicsOnDemandSubjectIndicatorEnum

        ''' <summary>
        ''' Because of XmlArray/XmlArrayItem, the array is wrapped in a VINs element with one VIN
        ''' child per entry, so {"A","B"} becomes
        ''' &lt;VINs&gt;&lt;VIN&gt;A&lt;/VIN&gt;&lt;VIN&gt;B&lt;/VIN&gt;&lt;/VINs&gt;. A Nothing
        ''' array drops the wrapper, and with IsNullable False, Nothing entries are skipped rather
        ''' than written as nil elements.
        ''' </summary>
        Private vINsField() As String

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property LexID() As String
            Get
                Return Me.lexIDField
            End Get
            Set
                ' The setter does not compare old and new values, so assigning the same value
                ' still raises PropertyChanged.
                Me.lexIDField = value
                Me.RaisePropertyChanged("LexID")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property SubjectIndicator() As TelematicsOnDemandSubjectIndicatorEnum
            Get
                Return Me.subjectIndicatorField
            End Get
            Set
                Me.subjectIndicatorField = value
                Me.RaisePropertyChanged("SubjectIndicator")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayAttribute(Order:=2), XmlArrayItemAttribute("VIN", IsNullable:=False)>
        Public Property VINs() As String()
            Get
                Return Me.vINsField
            End Get
            Set
                ' Stores the caller's array reference as is; changing its elements later goes
                ' through no setter and raises no notification, so assign a new array to notify
                ' listeners.
                Me.vINsField = value
                Me.RaisePropertyChanged("VINs")
            End Set
        End Property

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work without
        ''' subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Property names are passed as string literals, so renaming a property also needs its
        ''' matching string in the setter updated, or listeners will see the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' The sender is Me, so one handler can tell apart several instances of this type.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The result type holds the response for one request: a reference id, numeric status,
        ''' message list, and optional nested indicator and attribute objects, serialized in Order 0
        ''' to 6.
        ''' </summary>
        Private externalReferenceIdField As String

        ''' <summary>
        ''' A value type with no Specified flag, so Status is always serialized and reads as 0 when
        ''' the element was absent or never set.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Serialized like VINs: a Messages wrapper holding one Message element per non-Nothing
        ''' entry.
        ''' </summary>
        Private messagesField() As String

        Private subjectIndicatorField As TelematicsOnDemandSubjectIndicatorEnum

        ''' <summary>
        ''' Follows the XmlSerializer Specified convention. SubjectIndicator is written only while
        ''' this is True, and on deserialization the flag is set to True only when the element was
        ''' present. Assigning SubjectIndicator does not set it, so a caller must set both.
        ''' </summary>
        Private subjectIndicatorFieldSpecified As Boolean

        ''' <summary>
        ''' Nested object; Nothing leaves the SubjectVehiclesIndicator element out of the XML.
        ''' </summary>
        Private subjectVehiclesIndicatorField As TelematicsOnDemandSubjectVehiclesIndicatorType

        ''' <summary>
        ''' Like the scores field below, this is a reference to a nested type, and Nothing omits its
        ''' element.
        ''' </summary>
        Private telematicsVehicleAttributesField As TelematicsOnDemandVehicleAttributesType

        Private telematicsVehicleAttributesAndScoresField As TelematicsOnDemandVehicleAttributesAndScoresType

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property ExternalReferenceId() As String
            Get
                Return Me.externalReferenceIdField
            End Get
            Set
                Me.externalReferenceIdField = value
                Me.RaisePropertyChanged("ExternalReferenceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayAttribute(Order:=2), XmlArrayItemAttribute("Message", IsNullable:=False)>
        Public Property Messages() As String()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=3)>
        Public Property SubjectIndicator() As TelematicsOnDemandSubjectIndicatorEnum
            Get
                Return Me.subjectIndicatorField
            End Get
            Set
                ' Does not touch subjectIndicatorFieldSpecified; without also setting
                ' SubjectIndicatorSpecified to True, this value is never serialized.
                Me.subjectIndicatorField = value
                Me.RaisePropertyChanged("SubjectIndicator")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()>
        Public Property SubjectIndicatorSpecified() As Boolean
            Get
                Return Me.subjectIndicatorFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps the flag itself out of the XML; it only controls whether
                ' SubjectIndicator is emitted.
                Me.subjectIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("SubjectIndicatorSpecified")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=4)>
        Public Property SubjectVehiclesIndicator() As TelematicsOnDemandSubjectVehiclesIndicatorType
            Get
                ' Returns the stored object itself, so changes made through it skip this class's
                ' PropertyChanged.
                Return Me.subjectVehiclesIndicatorField
            End Get
            Set
                Me.subjectVehiclesIndicatorField = value
                Me.RaisePropertyChanged("SubjectVehiclesIndicator")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=5)>
        Public Property TelematicsVehicleAttributes() As TelematicsOnDemandVehicleAttributesType
            Get
                Return Me.telematicsVehicleAttributesField
            End Get
            Set
                Me.telematicsVehicleAttributesField = value
                Me.RaisePropertyChanged("TelematicsVehicleAttributes")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=6)>
        Public Property TelematicsVehicleAttributesAndScores() As TelematicsOnDemandVehicleAttributesAndScoresType
            Get
                Return Me.telematicsVehicleAttributesAndScoresField
            End Get
            Set
                Me.telematicsVehicleAttributesAndScoresField = value
                Me.RaisePropertyChanged("TelematicsVehicleAttributesAndScores")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandDriverLexIDVINsType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Pairs a driver reference id and LexID with that driver's VINs; the search-by type holds
        ''' a repeated list of these.
        ''' </summary>
        Private driverReferenceIdField As String

        Private lexIDField As String

        ''' <summary>
        ''' Same wrapper layout as the other VINs arrays: a VINs element with VIN children, and
        ''' Nothing entries dropped.
        ''' </summary>
        Private vINsField() As String

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property DriverReferenceId() As String
            Get
                Return Me.driverReferenceIdField
            End Get
            Set
                Me.driverReferenceIdField = value
                Me.RaisePropertyChanged("DriverReferenceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property LexID() As String
            Get
                Return Me.lexIDField
            End Get
            Set
                Me.lexIDField = value
                Me.RaisePropertyChanged("LexID")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayAttribute(Order:=2), XmlArrayItemAttribute("VIN", IsNullable:=False)>
        Public Property VINs() As String()
            Get
                Return Me.vINsField
            End Get
            Set
                Me.vINsField = value
                Me.RaisePropertyChanged("VINs")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandVehicleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Describes one vehicle by reference id, VIN, make, model and model year. Every member is
        ''' a String, so none of them is checked for format when set.
        ''' </summary>
        Private vehicleReferenceIdField As String

        Private vINField As String

        Private makeField As String

        Private modelField As String

        ''' <summary>
        ''' Model year is held as text, so any string, including a non-numeric one, goes into the
        ''' XML unchanged.
        ''' </summary>
        Private modelYearField As String

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property VehicleReferenceId() As String
            Get
                Return Me.vehicleReferenceIdField
            End Get
            Set
                Me.vehicleReferenceIdField = value
                Me.RaisePropertyChanged("VehicleReferenceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                ' Only the VIN property is updated; the VINs arrays in other types that may hold
                ' the same vehicle are not synchronized.
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=2)>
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
        <XmlElementAttribute(Order:=3)>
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
        <XmlElementAttribute(Order:=4)>
        Public Property ModelYear() As String
            Get
                Return Me.modelYearField
            End Get
            Set
                Me.modelYearField = value
                Me.RaisePropertyChanged("ModelYear")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandNameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A person's name split into First, Middle, Last and Suffix, written in that order; any
        ''' part left as Nothing is omitted.
        ''' </summary>
        Private firstField As String

        Private middleField As String

        Private lastField As String

        Private suffixField As String

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property First() As String
            Get
                Return Me.firstField
            End Get
            Set
                Me.firstField = value
                Me.RaisePropertyChanged("First")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property Middle() As String
            Get
                Return Me.middleField
            End Get
            Set
                Me.middleField = value
                Me.RaisePropertyChanged("Middle")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=2)>
        Public Property Last() As String
            Get
                Return Me.lastField
            End Get
            Set
                ' As with the other name parts, no trimming or casing is applied; the exact string
                ' is serialized.
                Me.lastField = value
                Me.RaisePropertyChanged("Last")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=3)>
        Public Property Suffix() As String
            Get
                Return Me.suffixField
            End Get
            Set
                Me.suffixField = value
                Me.RaisePropertyChanged("Suffix")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandDriverType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Full description of one driver: ids, name, contact details, birth date, licence data and
        ''' policy relationship, serialized in Order 0 to 8.
        ''' </summary>
        Private driverReferenceIdField As String

        Private lexIDField As String

        ''' <summary>
        ''' Nested name object; Nothing leaves out the whole Name element together with its four
        ''' parts.
        ''' </summary>
        Private nameField As TelematicsOnDemandNameType

        Private phoneNumberField As String

        ''' <summary>
        ''' Date is a value type with no Specified flag, so DOB is always written; if never set, the
        ''' minimum Date value is serialized.
        ''' </summary>
        Private dOBField As [Date]

        Private driverLicenseNumberField As String

        Private driverLicenseStateField As StateEnum

        ''' <summary>
        ''' Controls whether DriverLicenseState is written, following the same Specified rule as the
        ''' result type's indicator; it must be set to True along with the state.
        ''' </summary>
        Private driverLicenseStateFieldSpecified As Boolean

        Private emailField As String

        Private policyRelationshipField As TelematicsOnDemandPolicyRelationShipEnum

        ''' <summary>
        ''' Same Specified rule for PolicyRelationship: False leaves the element out whatever enum
        ''' value is stored.
        ''' </summary>
        Private policyRelationshipFieldSpecified As Boolean

        '''<remarks/>
        <XmlElementAttribute(Order:=0)>
        Public Property DriverReferenceId() As String
            Get
                Return Me.driverReferenceIdField
            End Get
            Set
                Me.driverReferenceIdField = value
                Me.RaisePropertyChanged("DriverReferenceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property LexID() As String
            Get
                Return Me.lexIDField
            End Get
            Set
                Me.lexIDField = value
                Me.RaisePropertyChanged("LexID")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=2)>
        Public Property Name() As TelematicsOnDemandNameType
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=3)>
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=4)>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=5)>
        Public Property DriverLicenseNumber() As String
            Get
                Return Me.driverLicenseNumberField
            End Get
            Set
                Me.driverLicenseNumberField = value
                Me.RaisePropertyChanged("DriverLicenseNumber")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=6)>
        Public Property DriverLicenseState() As StateEnum
            Get
                Return Me.driverLicenseStateField
            End Get
            Set
                ' The setter leaves DriverLicenseStateSpecified unchanged, so setting a state
                ' alone does not put it into the XML.
                Me.driverLicenseStateField = value
                Me.RaisePropertyChanged("DriverLicenseState")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()>
        Public Property DriverLicenseStateSpecified() As Boolean
            Get
                Return Me.driverLicenseStateFieldSpecified
            End Get
            Set
                Me.driverLicenseStateFieldSpecified = value
                Me.RaisePropertyChanged("DriverLicenseStateSpecified")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=7)>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=8)>
        Public Property PolicyRelationship() As TelematicsOnDemandPolicyRelationShipEnum
            Get
                Return Me.policyRelationshipField
            End Get
            Set
                ' Likewise does not set PolicyRelationshipSpecified; both must be assigned for the
                ' relationship to be sent.
                Me.policyRelationshipField = value
                Me.RaisePropertyChanged("PolicyRelationship")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()>
        Public Property PolicyRelationshipSpecified() As Boolean
            Get
                Return Me.policyRelationshipFieldSpecified
            End Get
            Set
                Me.policyRelationshipFieldSpecified = value
                Me.RaisePropertyChanged("PolicyRelationshipSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class TelematicsOnDemandSearchByType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The search-by type holds the search criteria. Driver and DriverLexIDVINs use XmlElement
        ''' on arrays, so entries are written as repeated sibling elements with no wrapper: two
        ''' drivers become two Driver elements directly under the parent, unlike the wrapped VINs
        ''' lists.
        ''' </summary>
        Private driverField() As TelematicsOnDemandDriverType

        ''' <summary>
        ''' A single vehicle rather than an array; Nothing omits the Vehicle element.
        ''' </summary>
        Private vehicleField As TelematicsOnDemandVehicleType

        ''' <summary>
        ''' Serialized as repeated DriverLexIDVINs siblings at Order 2, after all Driver elements
        ''' and the Vehicle.
        ''' </summary>
        Private driverLexIDVINsField() As TelematicsOnDemandDriverLexIDVINsType

        '''<remarks/>
        <XmlElementAttribute("Driver", Order:=0)>
        Public Property Driver() As TelematicsOnDemandDriverType()
            Get
                Return Me.driverField
            End Get
            Set
                ' Replacing the array notifies listeners, but adding or changing drivers inside an
                ' existing array does not.
                Me.driverField = value
                Me.RaisePropertyChanged("Driver")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)>
        Public Property Vehicle() As TelematicsOnDemandVehicleType
            Get
                Return Me.vehicleField
            End Get
            Set
                Me.vehicleField = value
                Me.RaisePropertyChanged("Vehicle")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute("DriverLexIDVINs", Order:=2)>
        Public Property DriverLexIDVINs() As TelematicsOnDemandDriverLexIDVINsType()
            Get
                Return Me.driverLexIDVINsField
            End Get
            Set
                Me.driverLexIDVINsField = value
                Me.RaisePropertyChanged("DriverLexIDVINs")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and raise helper, so a listener has to subscribe to
        ''' every nested object separately to see changes inside it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Runs synchronously on the thread that called the setter, so handlers run before the
            ' setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
