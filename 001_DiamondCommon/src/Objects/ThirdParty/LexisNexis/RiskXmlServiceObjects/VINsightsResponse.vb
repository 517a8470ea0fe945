' Defines the object graph that XmlSerializer fills from, or writes to, a VINsights vehicle report
' response. VINsightsResponse is the root. It holds a VINsightsHeader for status, identifiers,
' exceptions and disclaimers, and a VINsightsInquiryEcho with the rule plan ID, quote-back pairs
' and a VINsightsInquiryVehicle. It also holds a VINsightsVehicleDetail with decode, ownership,
' title, registration and cost sections, plus a taxes-and-fees report. Each property reads or
' writes one private backing field, and each setter then raises PropertyChanged with the
' property's name, so listeners see changes made by deserialization and by code alike. No property
' validates, converts or defaults its value, and all classes share one XML namespace through
' XmlTypeAttribute, which incoming elements must match to bind.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Decoded vehicle facts kept as text. Year and both weights are Strings too, so a value such
    ''' as "2015" stays exactly as received, and any numeric use needs the caller to parse it and to
    ''' cope with Nothing or non-numeric text. DebuggerStepThrough makes the debugger step over
    ''' these accessors, and Serializable lets the graph pass through runtime serialization as well
    ''' as XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsVINDecode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields start as Nothing and stay that way unless a matching element is read or
        ''' the setter runs, so an absent element and a never-set value look the same.
        ''' </summary>
        Private vINField As String
        
        Private yearField As String
        
        Private makeField As String
        
        Private modelField As String
        
        Private colorField As String
        
        Private vehicleGrossWeightField As String
        
        Private vehicleNetWeightField As String
        
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads VIN
                ' back inside PropertyChanged already sees the new value.
                Me.vINField = value
                ' The name passed is a string literal; renaming the property without changing this
                ' literal leaves listeners receiving a name that matches no property.
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                ' The setter raises the event even when the new value equals the old one, so a
                ' handler cannot treat the event as proof that the value actually changed.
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
        
        Public Property Color() As String
            Get
                Return Me.colorField
            End Get
            Set
                Me.colorField = value
                Me.RaisePropertyChanged("Color")
            End Set
        End Property
        
        Public Property VehicleGrossWeight() As String
            Get
                Return Me.vehicleGrossWeightField
            End Get
            Set
                Me.vehicleGrossWeightField = value
                Me.RaisePropertyChanged("VehicleGrossWeight")
            End Set
        End Property
        
        Public Property VehicleNetWeight() As String
            Get
                Return Me.vehicleNetWeightField
            End Get
            Set
                Me.vehicleNetWeightField = value
                Me.RaisePropertyChanged("VehicleNetWeight")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser instead of sharing a base class, and every
        ''' setter in the class reports through this one event.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can report its own properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Handlers run synchronously inside the property assignment, and an exception thrown
            ' by one propagates out of the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Vehicle record section. Every serialized member carries an explicit Order from 0 to 15, and
    ''' the elements are written in that sequence. XmlSerializer requires that once one member of a
    ''' type uses Order, all serialized members do, so a new property without an Order makes
    ''' serializer construction throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsVehicleDetail
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array fields stay Nothing when their wrapper element is absent, so callers must test for
        ''' Nothing before looping rather than expect an empty array.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage
        
        Private vinDecodeField As VINsightsVINDecode
        
        Private registeredOwnersField() As VINsightsOwner
        
        Private registeredOwnersAsOfDOLField() As VINsightsOwner
        
        Private titledOwnersField() As VINsightsOwner
        
        Private titledOwnersAsOfDOLField() As VINsightsOwner
        
        Private lienHoldersField() As VINsightsLienHolder
        
        Private lessorsField() As VINsightsLessor
        
        Private titleInfoField As VINsightsTitleInfo
        
        Private registrationInfoField As VINsightsRegistrationInfo
        
        Private brandedTitleInfoField As VINsightsBrandedTitleInfo
        
        Private odometerField As VINsightsOdometer
        
        Private licensePlateField As VINsightsLicensePlate
        
        Private vehiclePayoffField As VINsightsVehiclePayoff
        
        Private stateTaxesField As VINsightsVehicleStateTaxes
        
        Private stateFeesField As VINsightsVehicleStateFees
        
        ''' <summary>
        ''' XmlArray wraps the array in a &lt;Messages&gt; element with one &lt;Message&gt; child
        ''' per entry. A Nothing array leaves the wrapper out of the output; on reading, a missing
        ''' wrapper leaves the property Nothing, while an empty wrapper yields a zero-length array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property VinDecode() As VINsightsVINDecode
            Get
                Return Me.vinDecodeField
            End Get
            Set
                Me.vinDecodeField = value
                Me.RaisePropertyChanged("VinDecode")
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapper pattern: a &lt;RegisteredOwners&gt; element with two
        ''' &lt;RegisteredOwner&gt; children becomes a two-element array in document order.
        ''' IsNullable false on the item means a Nothing entry in the array is not written as a nil
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("RegisteredOwner", IsNullable:=false)>  _
        Public Property RegisteredOwners() As VINsightsOwner()
            Get
                Return Me.registeredOwnersField
            End Get
            Set
                Me.registeredOwnersField = value
                Me.RaisePropertyChanged("RegisteredOwners")
            End Set
        End Property
        
        ''' <summary>
        ''' The AsOfDOL lists reuse VINsightsOwner but keep their own field and element names, so
        ''' this class holds them apart from the current owner lists and never merges or compares
        ''' the two.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("RegisteredOwnerAsOfDOL", IsNullable:=false)>  _
        Public Property RegisteredOwnersAsOfDOL() As VINsightsOwner()
            Get
                Return Me.registeredOwnersAsOfDOLField
            End Get
            Set
                Me.registeredOwnersAsOfDOLField = value
                Me.RaisePropertyChanged("RegisteredOwnersAsOfDOL")
            End Set
        End Property
        
        ''' <summary>
        ''' Titled owners follow the same wrapper pattern at Order 4, with items named TitledOwner.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("TitledOwner", IsNullable:=false)>  _
        Public Property TitledOwners() As VINsightsOwner()
            Get
                Return Me.titledOwnersField
            End Get
            Set
                Me.titledOwnersField = value
                Me.RaisePropertyChanged("TitledOwners")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("TitledOwnerAsOfDOL", IsNullable:=false)>  _
        Public Property TitledOwnersAsOfDOL() As VINsightsOwner()
            Get
                Return Me.titledOwnersAsOfDOLField
            End Get
            Set
                Me.titledOwnersAsOfDOLField = value
                Me.RaisePropertyChanged("TitledOwnersAsOfDOL")
            End Set
        End Property
        
        ''' <summary>
        ''' Lien holders and lessors (Orders 6 and 7) use their own item types and item names but
        ''' the same wrapper and Nothing rules as the owner lists.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LienHolder", IsNullable:=false)>  _
        Public Property LienHolders() As VINsightsLienHolder()
            Get
                Return Me.lienHoldersField
            End Get
            Set
                Me.lienHoldersField = value
                Me.RaisePropertyChanged("LienHolders")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Lessor", IsNullable:=false)>  _
        Public Property Lessors() As VINsightsLessor()
            Get
                Return Me.lessorsField
            End Get
            Set
                Me.lessorsField = value
                Me.RaisePropertyChanged("Lessors")
            End Set
        End Property
        
        ''' <summary>
        ''' From Order 8 on, each section is a single nested element rather than an array. A missing
        ''' element leaves the property Nothing, so chained access such as TitleInfo followed by a
        ''' member needs a Nothing check first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property TitleInfo() As VINsightsTitleInfo
            Get
                Return Me.titleInfoField
            End Get
            Set
                Me.titleInfoField = value
                Me.RaisePropertyChanged("TitleInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property RegistrationInfo() As VINsightsRegistrationInfo
            Get
                Return Me.registrationInfoField
            End Get
            Set
                Me.registrationInfoField = value
                Me.RaisePropertyChanged("RegistrationInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property BrandedTitleInfo() As VINsightsBrandedTitleInfo
            Get
                Return Me.brandedTitleInfoField
            End Get
            Set
                Me.brandedTitleInfoField = value
                Me.RaisePropertyChanged("BrandedTitleInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Odometer, like every section here, is held as the object the serializer built and is not
        ''' copied or checked by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Odometer() As VINsightsOdometer
            Get
                Return Me.odometerField
            End Get
            Set
                Me.odometerField = value
                Me.RaisePropertyChanged("Odometer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property LicensePlate() As VINsightsLicensePlate
            Get
                Return Me.licensePlateField
            End Get
            Set
                Me.licensePlateField = value
                Me.RaisePropertyChanged("LicensePlate")
            End Set
        End Property
        
        ''' <summary>
        ''' Payoff, taxes and fees take Orders 13 to 15 and close the sequence. A member added later
        ''' should take 16 or above so that existing elements keep their positions.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property VehiclePayoff() As VINsightsVehiclePayoff
            Get
                Return Me.vehiclePayoffField
            End Get
            Set
                Me.vehiclePayoffField = value
                Me.RaisePropertyChanged("VehiclePayoff")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property StateTaxes() As VINsightsVehicleStateTaxes
            Get
                Return Me.stateTaxesField
            End Get
            Set
                Me.stateTaxesField = value
                Me.RaisePropertyChanged("StateTaxes")
            End Set
        End Property
        
        ''' <summary>
        ''' StateFees is the last element of the section; anything after it in the input that
        ''' matches no member is not bound to this object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property StateFees() As VINsightsVehicleStateFees
            Get
                Return Me.stateFeesField
            End Get
            Set
                Me.stateFeesField = value
                Me.RaisePropertyChanged("StateFees")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event pattern as the other classes; each setter in this section raises it with its
        ''' own property name.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inquiry vehicle as a flat set of strings. No member uses Order, so the elements follow the
    ''' serializer's member ordering, in practice declaration order. VehicleID, VIN and the plate
    ''' fields are independent, and nothing here requires any of them to be set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsInquiryVehicle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehicleIDField As String
        
        Private yearField As String
        
        Private makeField As String
        
        Private modelField As String
        
        Private vINField As String
        
        Private plateNumberField As String
        
        Private plateStateField As String
        
        ''' <summary>
        ''' VehicleID is kept as text and is not tied to any other field of this class.
        ''' </summary>
        Public Property VehicleID() As String
            Get
                Return Me.vehicleIDField
            End Get
            Set
                Me.vehicleIDField = value
                Me.RaisePropertyChanged("VehicleID")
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
        ''' PlateNumber and PlateState are separate strings; the class does not check that both are
        ''' present together.
        ''' </summary>
        Public Property PlateNumber() As String
            Get
                Return Me.plateNumberField
            End Get
            Set
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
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
        ''' Same event and raiser pattern as the other classes in this namespace.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups RulePlanID, the quote-back pairs and the inquiry vehicle under one element. Only
    ''' QuoteBacks uses the array wrapper pattern; the other two are plain elements that stay
    ''' Nothing when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsInquiryEcho
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private rulePlanIDField As String
        
        Private quoteBacksField() As NameValuePair
        
        Private inquiryVehicleField As VINsightsInquiryVehicle
        
        Public Property RulePlanID() As String
            Get
                Return Me.rulePlanIDField
            End Get
            Set
                Me.rulePlanIDField = value
                Me.RaisePropertyChanged("RulePlanID")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a &lt;QuoteBacks&gt; wrapper holding one &lt;QuoteBack&gt; per NameValuePair,
        ''' in array order. A Nothing array omits the wrapper, and Nothing entries are skipped
        ''' rather than written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("QuoteBack", IsNullable:=false)>  _
        Public Property QuoteBacks() As NameValuePair()
            Get
                Return Me.quoteBacksField
            End Get
            Set
                Me.quoteBacksField = value
                Me.RaisePropertyChanged("QuoteBacks")
            End Set
        End Property
        
        ''' <summary>
        ''' InquiryVehicle holds one vehicle, not a list; a second matching element in the input
        ''' does not add to it.
        ''' </summary>
        Public Property InquiryVehicle() As VINsightsInquiryVehicle
            Get
                Return Me.inquiryVehicleField
            End Get
            Set
                Me.inquiryVehicleField = value
                Me.RaisePropertyChanged("InquiryVehicle")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One code and message pair, both kept as text; instances appear as the &lt;Disclaimer&gt;
    ''' items under VINsightsHeader.Disclaimers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ResultDisclaimer
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codeField As String
        
        Private messageField As String
        
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Status, identifiers, exceptions and disclaimers of a response. Status is the only
    ''' value-typed member, which is why it is paired with a Specified flag; every other member is a
    ''' String or an array and can simply be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsHeader
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As an Integer, Status can never be Nothing, so an absent &lt;Status&gt; element reads as
        ''' 0; statusFieldSpecified is what tells that case apart from a real 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusFieldSpecified As Boolean
        
        Private messageField As String
        
        Private queryIdField As String
        
        Private transactionIdField As String
        
        Private exceptionsField() As WsException
        
        Private disclaimersField() As ResultDisclaimer
        
        Private referenceNumberField As String
        
        ''' <summary>
        ''' Setting Status does not set StatusSpecified. When building a header to serialize, assign
        ''' both: Status = 0 with StatusSpecified True writes &lt;Status&gt;0&lt;/Status&gt;, while
        ''' StatusSpecified False omits the element whatever Status holds.
        ''' </summary>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it through
        ''' the Name plus Specified convention, checks it before writing Status, and sets it to True
        ''' when it reads a &lt;Status&gt; element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set
                Me.statusFieldSpecified = value
                Me.RaisePropertyChanged("StatusSpecified")
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        ''' <summary>
        ''' QueryId, TransactionId and ReferenceNumber are opaque strings; nothing in this class
        ''' relates or validates them.
        ''' </summary>
        Public Property QueryId() As String
            Get
                Return Me.queryIdField
            End Get
            Set
                Me.queryIdField = value
                Me.RaisePropertyChanged("QueryId")
            End Set
        End Property
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        ''' <summary>
        ''' Exceptions are wrapped in an &lt;Exceptions&gt; element whose children are named Item,
        ''' not WsException, so the item name here must match the incoming document for entries to
        ''' bind.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
        Public Property Exceptions() As WsException()
            Get
                Return Me.exceptionsField
            End Get
            Set
                Me.exceptionsField = value
                Me.RaisePropertyChanged("Exceptions")
            End Set
        End Property
        
        ''' <summary>
        ''' Disclaimers use the same wrapper pattern with &lt;Disclaimer&gt; children, each becoming
        ''' one ResultDisclaimer in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Disclaimer", IsNullable:=false)>  _
        Public Property Disclaimers() As ResultDisclaimer()
            Get
                Return Me.disclaimersField
            End Get
            Set
                Me.disclaimersField = value
                Me.RaisePropertyChanged("Disclaimers")
            End Set
        End Property
        
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event and raiser pattern as the other classes in this namespace.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Root of the graph: the four members are independent, and any of them is Nothing when its
    ''' element was absent, so a failed or partial response can still deserialize with only Header
    ''' set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Header is the only place this graph carries status and exception data; the other
        ''' sections carry no status of their own.
        ''' </summary>
        Private headerField As VINsightsHeader
        
        Private inquiryEchoField As VINsightsInquiryEcho
        
        Private vehicleDetailField As VINsightsVehicleDetail
        
        ''' <summary>
        ''' The field's type name differs from its property name; the XML element takes the property
        ''' name, VINsightsTaxesandFeesReport.
        ''' </summary>
        Private vINsightsTaxesandFeesReportField As VINsightsTaxesandFeesReportType
        
        Public Property Header() As VINsightsHeader
            Get
                Return Me.headerField
            End Get
            Set
                Me.headerField = value
                Me.RaisePropertyChanged("Header")
            End Set
        End Property
        
        Public Property InquiryEcho() As VINsightsInquiryEcho
            Get
                Return Me.inquiryEchoField
            End Get
            Set
                Me.inquiryEchoField = value
                Me.RaisePropertyChanged("InquiryEcho")
            End Set
        End Property
        
        Public Property VehicleDetail() As VINsightsVehicleDetail
            Get
                Return Me.vehicleDetailField
            End Get
            Set
                Me.vehicleDetailField = value
                Me.RaisePropertyChanged("VehicleDetail")
            End Set
        End Property
        
        ''' <summary>
        ''' Renaming this property would change the expected element name and leave the report
        ''' unbound on reading, since no XmlElement attribute fixes the name.
        ''' </summary>
        Public Property VINsightsTaxesandFeesReport() As VINsightsTaxesandFeesReportType
            Get
                Return Me.vINsightsTaxesandFeesReportField
            End Get
            Set
                Me.vINsightsTaxesandFeesReportField = value
                Me.RaisePropertyChanged("VINsightsTaxesandFeesReport")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event and raiser pattern as the other classes in this namespace.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners receive only the section's property name, such as "Header", not changes
            ' made inside the nested object, which raises its own PropertyChanged.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
