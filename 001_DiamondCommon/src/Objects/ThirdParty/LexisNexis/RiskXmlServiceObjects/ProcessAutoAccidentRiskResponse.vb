Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors, so a breakpoint inside a
    ''' setter is not reached by stepping in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class TATResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' XmlSerializer reads and writes the public properties, not these private fields. The
        ''' property name is the element name, so renaming a property changes the element the XML
        ''' must contain.
        ''' </summary>
        Private statusIdField As String

        ''' <summary>
        ''' As with StatusId, a missing ReasonCode element leaves this field Nothing, while an empty
        ''' &lt;ReasonCode/&gt; element reads as an empty string, so callers can tell "not sent"
        ''' from "sent blank".
        ''' </summary>
        Private reasonCodeField As String

        ''' <summary>
        ''' The status is kept as plain text, so any value the service sends is accepted as it is.
        ''' Checking it against known statuses is left to whoever reads the response.
        ''' </summary>
        Public Property StatusId() As String
            Get
                Return Me.statusIdField
            End Get
            Set(value As String)
                ' Every assignment raises PropertyChanged, even when the new value equals the old
                ' one, so a listener cannot treat the event as proof that the value differs.
                Me.statusIdField = value
                ' The field is stored before the event is raised, so a listener that reads
                ' StatusId inside its handler already sees the new value rather than the old one.
                Me.RaisePropertyChanged("StatusId")
            End Set
        End Property

        Public Property ReasonCode() As String
            Get
                Return Me.reasonCodeField
            End Get
            Set(value As String)
                Me.reasonCodeField = value
                ' The literal must match the property name exactly. If the property is renamed and
                ' this string is not, listeners that filter on the name will keep hearing the old
                ' name and miss the change.
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property

        ''' <summary>
        ''' The Implements clause ties this event to INotifyPropertyChanged, so code that only holds
        ''' the object as that interface still reaches these subscribers. The subscriber list
        ''' belongs to each instance, not to the class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can raise the event for properties it adds. Each class has
        ''' its own event, so a listener on a parent object is not told when a property of a nested
        ''' object changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' Copying the event's hidden backing field into a local before testing it means a
            ' listener that unsubscribes on another thread between the test and the call cannot
            ' make the call land on Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no listeners the backing field is Nothing, so a set with nobody subscribed only
            ' stores the value.
            If (Not (handler) Is Nothing) Then
                ' Handlers run one after another on the thread that called the setter, before the
                ' setter returns. If a handler throws, the exception comes out of the property
                ' assignment, but the new value has already been stored.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Elements are matched by name and by this namespace. Elements in any other namespace do not
    ''' match these properties and are skipped on reading, which leaves those properties Nothing
    ''' instead of raising an error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class VehicleIncidentDetailResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This field holds Nothing until the setter runs. The serializer only calls the setter
        ''' when it reads a ContributingCircumstances wrapper, so a response without that wrapper
        ''' leaves it Nothing.
        ''' </summary>
        Private contributingCircumstancesField() As CodeDescriptionNVPair

        Private roadSurfaceConditionsField() As CodeDescriptionNVPair

        ''' <summary>
        ''' A speed limit is stored as text. "55" stays the string "55", and an empty element stays
        ''' an empty string, so no number is checked or converted here.
        ''' </summary>
        Private postedSpeedLimitField As String

        ''' <summary>
        ''' This list is read and written as a ContributingCircumstances wrapper holding
        ''' ContributingCircumstance children. IsNullable False means a Nothing entry is left out
        ''' rather than written with xsi:nil. A missing wrapper leaves the property Nothing, while
        ''' an empty wrapper gives a zero-length array, so readers must handle both.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ContributingCircumstance", IsNullable:=False)>
        Public Property ContributingCircumstances() As CodeDescriptionNVPair()
            Get
                Return Me.contributingCircumstancesField
            End Get
            Set(value As CodeDescriptionNVPair())
                ' The array is stored by reference; changing its elements later raises no
                ' PropertyChanged, only assigning a new array does.
                Me.contributingCircumstancesField = value
                ' The serializer cannot grow an array in place, so it collects the items it reads
                ' and passes the finished array through this setter. Removing the setter would
                ' stop the list from being filled.
                Me.RaisePropertyChanged("ContributingCircumstances")
            End Set
        End Property

        ''' <summary>
        ''' The wrapper is named after the property, RoadSurfaceConditions, and each child must be
        ''' named RoadSurfaceCondition. Children with any other name inside the wrapper match
        ''' nothing and are skipped, so they do not appear in the array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RoadSurfaceCondition", IsNullable:=False)>
        Public Property RoadSurfaceConditions() As CodeDescriptionNVPair()
            Get
                Return Me.roadSurfaceConditionsField
            End Get
            Set(value As CodeDescriptionNVPair())
                Me.roadSurfaceConditionsField = value
                ' Replacing the array raises a single notification for the whole list. A listener
                ' is not told which items were added or removed, only that the list reference
                ' changed.
                Me.RaisePropertyChanged("RoadSurfaceConditions")
            End Set
        End Property

        ''' <summary>
        ''' Like the other text fields, this one keeps whatever form the service sends, units
        ''' included. A caller that needs a number must parse it and handle Nothing, blank or
        ''' non-numeric text itself.
        ''' </summary>
        Public Property PostedSpeedLimit() As String
            Get
                Return Me.postedSpeedLimitField
            End Get
            Set(value As String)
                Me.postedSpeedLimitField = value
                Me.RaisePropertyChanged("PostedSpeedLimit")
            End Set
        End Property

        ''' <summary>
        ''' Each VehicleIncidentDetailResponse carries its own subscriber list. Listeners on an
        ''' AccidentVehicleResponse are therefore not told when a list on its IncidentVehicleDetail
        ''' is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is the same null-checked raise as in the other classes. Each class declares its own
        ''' copy, so a change made to one copy does not affect the others.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Five list properties in this file hold items of this type, in both the vehicle and subject
    ''' detail classes. Any change to its members changes how every one of those lists is read and
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CodeDescriptionNVPair
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A list item whose Description element is missing keeps Nothing here. An item with an
        ''' empty Description element gets an empty string instead.
        ''' </summary>
        Private descriptionField As String

        ''' <summary>
        ''' Once one member carries an Order, XmlSerializer requires every serialized member of the
        ''' class to carry one, so any property added here needs its own Order or building the
        ''' serializer throws InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(value As String)
                Me.descriptionField = value
                ' Each list item notifies only its own listeners. Editing an item's Description
                ' after the list is read is invisible to anyone watching the array property that
                ' holds the item.
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This type holds flat text facts about one vehicle plus at most one nested detail object.
    ''' None of its members set an Order, so the Order rule that applies to CodeDescriptionNVPair
    ''' does not bind this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AccidentVehicleResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private vINField As String

        Private tagField As String

        Private tagStateField As String

        Private makeYearField As String

        Private makeModelField As String

        Private makeField As String

        Private vehicleUnitNumberField As String

        Private vinStatusField As String

        Private carrierNameField As String

        Private impactLocationField As String

        Private colorField As String

        Private towedField As String

        Private airbagDeployedField As String

        Private policyNumberField As String

        Private policyExpirationDateField As String

        ''' <summary>
        ''' This field holds a reference to the detail object, not a copy. Changes made through that
        ''' object show up through this property too, but they raise events only on the detail
        ''' object itself.
        ''' </summary>
        Private incidentVehicleDetailField As VehicleIncidentDetailResponse

        ''' <summary>
        ''' The element must be named VIN exactly, since XML names are case-sensitive.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set(value As String)
                Me.vINField = value
                ' Nothing checks the VIN's length or characters here. Whatever text arrives is
                ' stored, including an empty string.
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        Public Property Tag() As String
            Get
                Return Me.tagField
            End Get
            Set(value As String)
                Me.tagField = value
                Me.RaisePropertyChanged("Tag")
            End Set
        End Property

        Public Property TagState() As String
            Get
                Return Me.tagStateField
            End Get
            Set(value As String)
                Me.tagStateField = value
                Me.RaisePropertyChanged("TagState")
            End Set
        End Property

        ''' <summary>
        ''' Kept as text like the other fields here, so a year the service sends in any form is read
        ''' without error.
        ''' </summary>
        Public Property MakeYear() As String
            Get
                Return Me.makeYearField
            End Get
            Set(value As String)
                Me.makeYearField = value
                Me.RaisePropertyChanged("MakeYear")
            End Set
        End Property

        Public Property MakeModel() As String
            Get
                Return Me.makeModelField
            End Get
            Set(value As String)
                Me.makeModelField = value
                Me.RaisePropertyChanged("MakeModel")
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set(value As String)
                Me.makeField = value
                ' Make, MakeModel and MakeYear are stored separately and are never cross-checked,
                ' so they can disagree or be partly missing. Callers should read each one
                ' independently.
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        Public Property VehicleUnitNumber() As String
            Get
                Return Me.vehicleUnitNumberField
            End Get
            Set(value As String)
                Me.vehicleUnitNumberField = value
                Me.RaisePropertyChanged("VehicleUnitNumber")
            End Set
        End Property

        Public Property VinStatus() As String
            Get
                Return Me.vinStatusField
            End Get
            Set(value As String)
                Me.vinStatusField = value
                ' The status is free text with no link to the VIN property. An empty or unexpected
                ' status does not clear or alter the VIN.
                Me.RaisePropertyChanged("VinStatus")
            End Set
        End Property

        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set(value As String)
                Me.carrierNameField = value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        Public Property ImpactLocation() As String
            Get
                Return Me.impactLocationField
            End Get
            Set(value As String)
                Me.impactLocationField = value
                Me.RaisePropertyChanged("ImpactLocation")
            End Set
        End Property

        Public Property Color() As String
            Get
                Return Me.colorField
            End Get
            Set(value As String)
                Me.colorField = value
                Me.RaisePropertyChanged("Color")
            End Set
        End Property

        Public Property Towed() As String
            Get
                Return Me.towedField
            End Get
            Set(value As String)
                Me.towedField = value
                ' Yes/no style facts such as this one stay as raw text. Comparing them to a
                ' particular value, and deciding what Nothing or an empty string means, is up to
                ' the caller.
                Me.RaisePropertyChanged("Towed")
            End Set
        End Property

        Public Property AirbagDeployed() As String
            Get
                Return Me.airbagDeployedField
            End Get
            Set(value As String)
                Me.airbagDeployedField = value
                ' Like Towed, this flag is kept as the text the service sent, so its case and
                ' spelling are not normalized.
                Me.RaisePropertyChanged("AirbagDeployed")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(value As String)
                Me.policyNumberField = value
                ' The policy number is kept independently of CarrierName. Nothing here pairs the
                ' two or requires one when the other is present.
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so no date format is checked when the XML is read; parsing it, and
        ''' handling an empty or malformed value, falls to the caller.
        ''' </summary>
        Public Property PolicyExpirationDate() As String
            Get
                Return Me.policyExpirationDateField
            End Get
            Set(value As String)
                Me.policyExpirationDateField = value
                Me.RaisePropertyChanged("PolicyExpirationDate")
            End Set
        End Property

        ''' <summary>
        ''' A single nested object; when its element is absent it stays Nothing, so check it before
        ''' reading its lists.
        ''' </summary>
        Public Property IncidentVehicleDetail() As VehicleIncidentDetailResponse
            Get
                Return Me.incidentVehicleDetailField
            End Get
            Set(value As VehicleIncidentDetailResponse)
                Me.incidentVehicleDetailField = value
                ' Assigning a new detail object raises an event here, but listeners that were
                ' attached to the previous detail object stay attached to that old object. They
                ' are not moved to the new one.
                Me.RaisePropertyChanged("IncidentVehicleDetail")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This type holds a licence number and its issuing state as two separate text values. Neither
    ''' value is required, so either can be Nothing when its element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AccidentDriversLicenseResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private driversLicenseNumberField As String

        Private driversLicenseStateField As String

        Public Property DriversLicenseNumber() As String
            Get
                Return Me.driversLicenseNumberField
            End Get
            Set(value As String)
                Me.driversLicenseNumberField = value
                Me.RaisePropertyChanged("DriversLicenseNumber")
            End Set
        End Property

        Public Property DriversLicenseState() As String
            Get
                Return Me.driversLicenseStateField
            End Get
            Set(value As String)
                Me.driversLicenseStateField = value
                ' The state is stored as the text received, with no check against any list of
                ' states and no link to the number above.
                Me.RaisePropertyChanged("DriversLicenseState")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds one citation: two text values plus two string lists. Each list follows the same rule
    ''' as the other wrapped lists: a missing wrapper gives Nothing and an empty wrapper gives a
    ''' zero-length array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CitationsDetail
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private citationIssuedField As String

        Private citationTypeField As String

        Private citationDetailsField() As String

        Private violationCodesField() As String

        Public Property CitationIssued() As String
            Get
                Return Me.citationIssuedField
            End Get
            Set(value As String)
                Me.citationIssuedField = value
                ' Whether a citation was issued is kept as text, not as a Boolean, so an empty or
                ' unexpected value does not fail the read.
                Me.RaisePropertyChanged("CitationIssued")
            End Set
        End Property

        Public Property CitationType() As String
            Get
                Return Me.citationTypeField
            End Get
            Set(value As String)
                Me.citationTypeField = value
                Me.RaisePropertyChanged("CitationType")
            End Set
        End Property

        ''' <summary>
        ''' Items are plain strings; a CitationDetail element with no text reads as an empty string
        ''' rather than Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CitationDetail", IsNullable:=False)>
        Public Property CitationDetails() As String()
            Get
                Return Me.citationDetailsField
            End Get
            Set(value As String())
                Me.citationDetailsField = value
                Me.RaisePropertyChanged("CitationDetails")
            End Set
        End Property

        ''' <summary>
        ''' For example,
        ''' &lt;ViolationCodes&gt;&lt;ViolationCode&gt;A&lt;/ViolationCode&gt;&lt;ViolationCode&gt;B&lt;/ViolationCode&gt;&lt;/ViolationCodes&gt;
        ''' reads as an array of length 2 holding "A" then "B" in document order.
        ''' &lt;ViolationCodes/&gt; reads as length 0, and a missing wrapper leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ViolationCode", IsNullable:=False)>
        Public Property ViolationCodes() As String()
            Get
                Return Me.violationCodesField
            End Get
            Set(value As String())
                Me.violationCodesField = value
                ' Codes and details are separate arrays with nothing linking them by position.
                ' Index 0 in ViolationCodes is not guaranteed to describe index 0 in
                ' CitationDetails.
                Me.RaisePropertyChanged("ViolationCodes")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Describes one subject's part in the incident through three lists of CodeDescriptionNVPair,
    ''' one list of citations and four text facts. Each list and text value can be Nothing on its
    ''' own when its element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class SubjectIncidentDetailResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private safetyRestraintsField() As CodeDescriptionNVPair

        Private vehicleEjectionField As String

        Private safetyHelmetField As String

        Private transportedToField As String

        Private dUISuspectedField As String

        Private contributingCircumstancesField() As CodeDescriptionNVPair

        Private driverDistractionsField() As CodeDescriptionNVPair

        Private citationsField() As CitationsDetail

        ''' <summary>
        ''' Each SafetyRestraint child becomes one CodeDescriptionNVPair. A wrapper holding two
        ''' children, for example, gives an array of length 2 in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SafetyRestraint", IsNullable:=False)>
        Public Property SafetyRestraints() As CodeDescriptionNVPair()
            Get
                Return Me.safetyRestraintsField
            End Get
            Set(value As CodeDescriptionNVPair())
                Me.safetyRestraintsField = value
                Me.RaisePropertyChanged("SafetyRestraints")
            End Set
        End Property

        Public Property VehicleEjection() As String
            Get
                Return Me.vehicleEjectionField
            End Get
            Set(value As String)
                Me.vehicleEjectionField = value
                Me.RaisePropertyChanged("VehicleEjection")
            End Set
        End Property

        Public Property SafetyHelmet() As String
            Get
                Return Me.safetyHelmetField
            End Get
            Set(value As String)
                Me.safetyHelmetField = value
                Me.RaisePropertyChanged("SafetyHelmet")
            End Set
        End Property

        Public Property TransportedTo() As String
            Get
                Return Me.transportedToField
            End Get
            Set(value As String)
                Me.transportedToField = value
                Me.RaisePropertyChanged("TransportedTo")
            End Set
        End Property

        Public Property DUISuspected() As String
            Get
                Return Me.dUISuspectedField
            End Get
            Set(value As String)
                Me.dUISuspectedField = value
                ' Kept as text like the other flags, so blank, Nothing and any other value all
                ' pass through unchanged for the caller to interpret.
                Me.RaisePropertyChanged("DUISuspected")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same item name as the vehicle-level list, so both lists map to
        ''' CodeDescriptionNVPair and share its Order rule.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ContributingCircumstance", IsNullable:=False)>
        Public Property ContributingCircumstances() As CodeDescriptionNVPair()
            Get
                Return Me.contributingCircumstancesField
            End Get
            Set(value As CodeDescriptionNVPair())
                Me.contributingCircumstancesField = value
                Me.RaisePropertyChanged("ContributingCircumstances")
            End Set
        End Property

        ''' <summary>
        ''' The wrapper is DriverDistractions and each child is DriverDistraction. A missing wrapper
        ''' leaves Nothing, so check for Nothing before looping over this list.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DriverDistraction", IsNullable:=False)>
        Public Property DriverDistractions() As CodeDescriptionNVPair()
            Get
                Return Me.driverDistractionsField
            End Get
            Set(value As CodeDescriptionNVPair())
                Me.driverDistractionsField = value
                Me.RaisePropertyChanged("DriverDistractions")
            End Set
        End Property

        ''' <summary>
        ''' Each Citation child becomes one CitationsDetail, whose CitationDetail and ViolationCode
        ''' lists follow the same wrapper rule: absent gives Nothing, empty gives a zero-length
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Citation", IsNullable:=False)>
        Public Property Citations() As CitationsDetail()
            Get
                Return Me.citationsField
            End Get
            Set(value As CitationsDetail())
                Me.citationsField = value
                ' Replacing the citation array raises an event here only. Changes inside an
                ' individual CitationsDetail raise events on that citation object alone.
                Me.RaisePropertyChanged("Citations")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' As in every class here, the event goes out synchronously with this object as the
                ' sender, and a new event-args object is built for each raise.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
