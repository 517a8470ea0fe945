' Defines the XML-serializable object graph for telematics vehicle results in one rule-plan XML
' namespace, in two parallel shapes. In the first, each vehicle carries only key/value attributes.
' In the second, each vehicle also carries scores. Data runs from a root type to a vehicle-list
' wrapper, then to per-vehicle types, and from there to AttributeType pairs and
' TelematicsOnDemandScore entries, while the root also holds an array of consumer statement
' records. XmlSerializer reads and writes the graph through the public properties, so each
' property's Order value fixes the element sequence. Every type implements INotifyPropertyChanged
' the same way: a setter stores the value and then raises PropertyChanged with the property's
' name.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    
    ''' <summary>
    ''' One score for a vehicle, written as a Score item inside a vehicle's Scores list in the
    ''' scored shape. The element order inside it is ScoreValue, ScoreModel, ReasonCodes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandScore
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so a missing ScoreValue element leaves 0 after
        ''' deserialization, and a real score of 0 cannot be told apart from an absent one.
        ''' </summary>
        Private scoreValueField As Integer
        
        Private scoreModelField As String
        
        ''' <summary>
        ''' Stores whatever array reference the setter receives. Replacing an element inside that
        ''' array raises no PropertyChanged; only assigning a new array through the property does.
        ''' </summary>
        Private reasonCodesField() As TelematicsOnDemandReasonCode
        
        ''' <summary>
        ''' Order values 0 to 2 make the serializer write these members in that sequence. Once one
        ''' member of a type uses Order, XmlSerializer requires it on every serialized member, so a
        ''' new property needs its own distinct number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ScoreValue() As Integer
            Get
                Return Me.scoreValueField
            End Get
            Set
                Me.scoreValueField = value
                ' Fires on every assignment, including one that stores the value already held. It
                ' also fires while XmlSerializer fills a fresh instance, but such an instance has
                ' no handlers attached at that point.
                Me.RaisePropertyChanged("ScoreValue")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ScoreModel() As String
            Get
                Return Me.scoreModelField
            End Get
            Set
                Me.scoreModelField = value
                Me.RaisePropertyChanged("ScoreModel")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a ReasonCodes wrapper with one ReasonCode child per entry. A Nothing array
        ''' leaves the wrapper out, an empty array writes an empty wrapper, and IsNullable false
        ''' means a Nothing entry is not written as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ReasonCode", IsNullable:=false)>  _
        Public Property ReasonCodes() As TelematicsOnDemandReasonCode()
            Get
                Return Me.reasonCodesField
            End Get
            Set
                Me.reasonCodesField = value
                Me.RaisePropertyChanged("ReasonCodes")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the event's implicit backing field PropertyChangedEvent into a local before
        ''' testing it. A handler removed on another thread between the test and the call then
        ''' cannot turn the invocation into a null reference.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' For example, setting ScoreModel passes "ScoreModel" here, and each subscribed
                ' handler receives this instance as sender and an args object whose PropertyName
                ' is that string.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One vehicle in the scored shape, serialized in the order VIN, Make, Model, ModelYear,
    ''' Attributes, Scores. It matches VehicleAttributeVehicleType member for member apart from
    ''' Scores, so a change to a shared member must be made in both types to keep the two shapes
    ''' alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleAttributesAndScoresVehicleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vINField As String
        
        Private makeField As String
        
        Private modelField As String
        
        ''' <summary>
        ''' ModelYear is text, so any string is accepted on read or write, and no numeric range or
        ''' format is checked here.
        ''' </summary>
        Private modelYearField As String
        
        Private attributesField() As AttributeType
        
        Private scoresField() As TelematicsOnDemandScore
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ModelYear() As String
            Get
                Return Me.modelYearField
            End Get
            Set
                Me.modelYearField = value
                Me.RaisePropertyChanged("ModelYear")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an Attributes wrapper with one Attribute child per pair. For example, two
        ''' pairs serialize as an Attributes element holding two Attribute elements, each containing
        ''' Key and then Value.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=false)>  _
        Public Property Attributes() As AttributeType()
            Get
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        ''' <summary>
        ''' Each Score item is a full TelematicsOnDemandScore with its own ReasonCodes list, so a
        ''' vehicle's scores nest as Scores, then Score, then ReasonCodes, then ReasonCode. A
        ''' Nothing array omits the Scores wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Score", IsNullable:=false)>  _
        Public Property Scores() As TelematicsOnDemandScore()
            Get
                Return Me.scoresField
            End Get
            Set
                Me.scoresField = value
                Me.RaisePropertyChanged("Scores")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as in the other types. Each class keeps its own copy
        ''' because these classes inherit only from Object and share no base that could hold it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A single key/value pair with both parts as plain strings. Nothing here enforces unique keys,
    ''' so duplicate keys in one Attributes array are kept as separate entries in array order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AttributeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private keyField As String
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
                Me.RaisePropertyChanged("Key")
            End Set
        End Property
        
        ''' <summary>
        ''' Inside this property's setter, the bare name value means the setter's incoming
        ''' parameter, not the property itself, because the parameter is the nearer declaration.
        ''' Assigning it to valueField therefore stores the new value rather than reading the old
        ''' one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper whose only member is the scored vehicle list. It serializes as a Vehicles element
    ''' holding one Vehicle child per entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleAttributesAndScoresType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehiclesField() As VehicleAttributesAndScoresVehicleType
        
        ''' <summary>
        ''' A Nothing array leaves the Vehicles element out, and an empty array writes it with no
        ''' children. Callers reading the result should check for Nothing before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As VehicleAttributesAndScoresVehicleType()
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Top of the scored shape, with VehicleAttributes first and ConsumerStatements second. Either
    ''' may be Nothing, in which case the serializer simply does not write that element, and a read
    ''' that finds it absent leaves the property Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandVehicleAttributesAndScoresType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehicleAttributesField As VehicleAttributesAndScoresType
        
        Private consumerStatementsField() As TelematicsOnDemandConsumerStatementRecordType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property VehicleAttributes() As VehicleAttributesAndScoresType
            Get
                Return Me.vehicleAttributesField
            End Get
            Set
                Me.vehicleAttributesField = value
                Me.RaisePropertyChanged("VehicleAttributes")
            End Set
        End Property
        
        ''' <summary>
        ''' Consumer statements appear as Record children of a ConsumerStatements wrapper. The
        ''' attributes-only root uses the same record type, so edits to
        ''' TelematicsOnDemandConsumerStatementRecordType change both shapes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=false)>  _
        Public Property ConsumerStatements() As TelematicsOnDemandConsumerStatementRecordType()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One consumer statement, serialized as DateAdded, StatementSequence and Content in that
    ''' order. It is shared by both root types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandConsumerStatementRecordType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type, so a record whose date was never set still writes DateAdded using
        ''' Date's default value, and a record read without that element keeps the default.
        ''' </summary>
        Private dateAddedField As Date
        
        ''' <summary>
        ''' This type neither sorts records by this number nor checks that it is unique, so records
        ''' keep whatever order the caller or the XML supplied.
        ''' </summary>
        Private statementSequenceField As Integer
        
        Private contentField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DateAdded() As Date
            Get
                Return Me.dateAddedField
            End Get
            Set
                Me.dateAddedField = value
                Me.RaisePropertyChanged("DateAdded")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property StatementSequence() As Integer
            Get
                Return Me.statementSequenceField
            End Get
            Set
                Me.statementSequenceField = value
                Me.RaisePropertyChanged("StatementSequence")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Content() As String
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("Content")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Vehicle for the attributes-only shape, with the same elements and order as
    ''' VehicleAttributesAndScoresVehicleType minus Scores. When XML for this type contains a Scores
    ''' element, XmlSerializer has no member to put it in and skips it as unknown rather than
    ''' failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleAttributeVehicleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vINField As String
        
        Private makeField As String
        
        Private modelField As String
        
        Private modelYearField As String
        
        Private attributesField() As AttributeType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ModelYear() As String
            Get
                Return Me.modelYearField
            End Get
            Set
                Me.modelYearField = value
                Me.RaisePropertyChanged("ModelYear")
            End Set
        End Property
        
        ''' <summary>
        ''' Same Attributes wrapper and Attribute item names as the scored vehicle, so attribute XML
        ''' is identical between the two shapes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=false)>  _
        Public Property Attributes() As AttributeType()
            Get
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Vehicle-list wrapper for the attributes-only shape. It writes the same Vehicles and Vehicle
    ''' element names as VehicleAttributesAndScoresType but holds VehicleAttributeVehicleType
    ''' entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleAttributesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehiclesField() As VehicleAttributeVehicleType
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As VehicleAttributeVehicleType()
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Top of the attributes-only shape. It mirrors
    ''' TelematicsOnDemandVehicleAttributesAndScoresType except that VehicleAttributes holds
    ''' vehicles without scores, so code filling either root can share the consumer statement
    ''' handling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandVehicleAttributesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehicleAttributesField As VehicleAttributesType
        
        Private consumerStatementsField() As TelematicsOnDemandConsumerStatementRecordType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property VehicleAttributes() As VehicleAttributesType
            Get
                Return Me.vehicleAttributesField
            End Get
            Set
                Me.vehicleAttributesField = value
                Me.RaisePropertyChanged("VehicleAttributes")
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same ConsumerStatements wrapper and Record item names as the scored root. A
        ''' Nothing array omits the wrapper, and an empty array writes it with no Record children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=false)>  _
        Public Property ConsumerStatements() As TelematicsOnDemandConsumerStatementRecordType()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged only when at least one handler is attached. Because nothing is
        ''' queued or stored, a change made with no subscribers is never reported later.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
