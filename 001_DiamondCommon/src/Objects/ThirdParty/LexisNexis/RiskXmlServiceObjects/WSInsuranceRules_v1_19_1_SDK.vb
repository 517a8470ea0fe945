' Declares the data shapes that XmlSerializer maps to and from elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. They cover an attribute result with
' status, messages and five groups of policy attribute sets, an attached product, a consumer
' statement, a scored attribute result, and a mileage result whose vehicle carries mileage
' entries. Every property wraps one private field, and its setter stores the value first and then
' raises PropertyChanged with the property's name. Each class except the vehicle type declares its
' own event and RaisePropertyChanged helper, and the vehicle type calls a RaisePropertyChanged it
' does not declare itself. Element names, nesting, order and XML-attribute placement all come from
' the serialization attributes, so renaming or reordering members changes the XML itself, not just
' the code.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' No constructor is declared, so every field starts as Nothing, False or Date's default until
    ''' a setter or the deserializer fills it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AttributeResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Reference-typed element: while it is Nothing, XmlSerializer writes no element for it,
        ''' and reading a document without it leaves it Nothing.
        ''' </summary>
        Private referenceField As ReferenceType

        ''' <summary>
        ''' The value here reaches the XML only when statusFieldSpecified is True; otherwise it is
        ''' skipped on writing, whatever the field holds.
        ''' </summary>
        Private statusField As AttributeResultStatus

        ''' <summary>
        ''' Companion flag under XmlSerializer's Specified convention: Status is written only when
        ''' this is True, and on reading it becomes True only if a Status element was present.
        ''' </summary>
        Private statusFieldSpecified As Boolean

        ''' <summary>
        ''' Date cannot be Nothing and has no Specified companion, so it is always written; if the
        ''' element is absent on reading, it stays at Date's default, #1/1/0001#.
        ''' </summary>
        Private cacheOriginalReportDateField As Date

        Private consumerMessageField As String

        ''' <summary>
        ''' Written as a &lt;Messages&gt; wrapper with one &lt;Message&gt; child per entry; a
        ''' Nothing array writes no wrapper, while reading an empty wrapper gives a zero-length
        ''' array rather than Nothing.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage

        ''' <summary>
        ''' The five policy groups share one shape: a wrapper named after the property, holding one
        ''' &lt;Attributes&gt; child per entry, each entry a set of name/value pairs tagged with a
        ''' Level.
        ''' </summary>
        Private currentPreferredPolicyField() As Attributes

        Private allCurrentPolicyField() As Attributes

        Private firstPriorPolicyField() As Attributes

        Private allPriorPolicyField() As Attributes

        Private allHistoryPolicyField() As Attributes

        '''<remarks/>
        Public Property Reference() As ReferenceType
            Get
                ' Getters return the stored object itself, so changes made through the returned
                ' reference alter this result without raising PropertyChanged.
                Return Me.referenceField
            End Get
            Set(ByVal value As ReferenceType)
                ' The field is assigned before the event is raised, so a handler that reads the
                ' property sees the new value; the event fires on every assignment, even one that
                ' stores the same value again.
                Me.referenceField = value
                RaisePropertyChanged("Reference")
            End Set
        End Property

        '''<remarks/>
        Public Property Status() As AttributeResultStatus
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As AttributeResultStatus)
                ' Assigning Status does not touch StatusSpecified, so code building a result must
                ' set both for the new status to appear in the XML.
                Me.statusField = value
                RaisePropertyChanged("Status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' The flag carries XmlIgnore and never appears in the XML itself, yet it still
                ' raises its own notification, so bindings on it stay in step.
                Me.statusFieldSpecified = value
                RaisePropertyChanged("StatusSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property CacheOriginalReportDate() As Date
            Get
                Return Me.cacheOriginalReportDateField
            End Get
            Set(ByVal value As Date)
                Me.cacheOriginalReportDateField = value
                RaisePropertyChanged("CacheOriginalReportDate")
            End Set
        End Property

        '''<remarks/>
        Public Property ConsumerMessage() As String
            Get
                Return Me.consumerMessageField
            End Get
            Set(ByVal value As String)
                Me.consumerMessageField = value
                RaisePropertyChanged("ConsumerMessage")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value() As InsuranceReportMessage)
                ' The array is stored as given, not copied, so later edits to its elements by the
                ' caller show up here with no change notification.
                Me.messagesField = value
                RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attributes", IsNullable:=False)>  _
        Public Property CurrentPreferredPolicy() As Attributes()
            Get
                Return Me.currentPreferredPolicyField
            End Get
            Set(ByVal value() As Attributes)
                Me.currentPreferredPolicyField = value
                RaisePropertyChanged("CurrentPreferredPolicy")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attributes", IsNullable:=False)>  _
        Public Property AllCurrentPolicy() As Attributes()
            Get
                ' Returns Nothing when the read XML had no AllCurrentPolicy wrapper, so callers
                ' must check for Nothing before looping.
                Return Me.allCurrentPolicyField
            End Get
            Set(ByVal value() As Attributes)
                Me.allCurrentPolicyField = value
                RaisePropertyChanged("AllCurrentPolicy")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attributes", IsNullable:=False)>  _
        Public Property FirstPriorPolicy() As Attributes()
            Get
                Return Me.firstPriorPolicyField
            End Get
            Set(ByVal value() As Attributes)
                Me.firstPriorPolicyField = value
                RaisePropertyChanged("FirstPriorPolicy")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attributes", IsNullable:=False)>  _
        Public Property AllPriorPolicy() As Attributes()
            Get
                Return Me.allPriorPolicyField
            End Get
            Set(ByVal value() As Attributes)
                Me.allPriorPolicyField = value
                RaisePropertyChanged("AllPriorPolicy")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attributes", IsNullable:=False)>  _
        Public Property AllHistoryPolicy() As Attributes()
            Get
                Return Me.allHistoryPolicyField
            End Get
            Set(ByVal value() As Attributes)
                Me.allHistoryPolicyField = value
                RaisePropertyChanged("AllHistoryPolicy")
            End Set
        End Property

        ''' <summary>
        ''' Field-like event: VB keeps its handler list in the hidden PropertyChangedEvent field
        ''' that RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived types can raise notifications for their own properties; the name
        ''' must match the property's name exactly, because listeners compare it as a string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local means a handler removed on another thread between
            ' the check and the call cannot leave a Nothing to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call does nothing, so setters
            ' behave the same with or without listeners.
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs each subscribed handler in turn on the calling thread with this object as
                ' sender; an exception from a handler escapes the setter after the field has
                ' already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class Attributes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unlike the wrapped arrays elsewhere, these pairs are written directly as repeated
        ''' &lt;Attribute&gt; children of the &lt;Attributes&gt; element, with no wrapper element of
        ''' their own.
        ''' </summary>
        Private attributeField() As NameValuePair

        ''' <summary>
        ''' Written as a Level XML attribute on the &lt;Attributes&gt; element rather than as a
        ''' child element.
        ''' </summary>
        Private levelField As AttributesLevelType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Attribute", Order:=0)>  _
        Public Property Attribute() As NameValuePair()
            Get
                ' Order:=0 here means any other element member added to this class must also get
                ' an Order, or XmlSerializer rejects the type; Level is an XML attribute and
                ' stands outside that sequence.
                Return Me.attributeField
            End Get
            Set(ByVal value() As NameValuePair)
                Me.attributeField = value
                RaisePropertyChanged("Attribute")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Level() As AttributesLevelType
            Get
                Return Me.levelField
            End Get
            Set(ByVal value As AttributesLevelType)
                Me.levelField = value
                RaisePropertyChanged("Level")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AttachedProduct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same wrapper convention as the result's messages: a &lt;Messages&gt; element holding one
        ''' &lt;Message&gt; per InsuranceReportMessage, with Nothing entries not written.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage

        Private nameField As String

        Private titleField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value() As InsuranceReportMessage)
                Me.messagesField = value
                RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As String
            Get
                ' Name and Title are plain text with no format rule in this class; Nothing leaves
                ' the element out.
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
                RaisePropertyChanged("Title")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ConsumerStatement
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messagesField() As InsuranceReportMessage

        ''' <summary>
        ''' Free text with no fixed set of values checked here; the setter stores whatever string it
        ''' receives.
        ''' </summary>
        Private relationshipField As String

        Private nameField As String

        ''' <summary>
        ''' Both statement dates are non-nullable with no Specified flag, so they are always
        ''' written, and an absent element reads back as Date's default value.
        ''' </summary>
        Private statementFiledDateField As Date

        Private statementPurgeDateField As Date

        ''' <summary>
        ''' Kept as String though typed nonNegativeInteger in the XML, so the setter applies no
        ''' numeric or range check and stores text such as "0012" unchanged.
        ''' </summary>
        Private unitNumberField As String

        Private sequenceNumberField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value() As InsuranceReportMessage)
                Me.messagesField = value
                RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set(ByVal value As String)
                Me.relationshipField = value
                RaisePropertyChanged("Relationship")
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property StatementFiledDate() As Date
            Get
                Return Me.statementFiledDateField
            End Get
            Set(ByVal value As Date)
                Me.statementFiledDateField = value
                RaisePropertyChanged("StatementFiledDate")
            End Set
        End Property

        '''<remarks/>
        Public Property StatementPurgeDate() As Date
            Get
                Return Me.statementPurgeDateField
            End Get
            Set(ByVal value As Date)
                Me.statementPurgeDateField = value
                RaisePropertyChanged("StatementPurgeDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property SequenceNumber() As String
            Get
                Return Me.sequenceNumberField
            End Get
            Set(ByVal value As String)
                Me.sequenceNumberField = value
                RaisePropertyChanged("SequenceNumber")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsAttributeResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the single &lt;Result&gt; child, whose content is the anonymous
        ''' InsAttributeResultResult type; while it is Nothing, no Result element is written.
        ''' </summary>
        Private resultField As InsAttributeResultResult

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Result() As InsAttributeResultResult
            Get
                Return Me.resultField
            End Get
            Set(ByVal value As InsAttributeResultResult)
                Me.resultField = value
                RaisePropertyChanged("Result")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsAttributeResultResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Order 0 to 5 fixes the child sequence as ModelId, ModelLabel, RatingState, Score,
        ''' Messages, Attributes; XML elements arriving in another order do not bind as expected.
        ''' </summary>
        Private modelIdField As String

        Private modelLabelField As String

        Private ratingStateField As String

        ''' <summary>
        ''' The score is carried as text, so nothing here parses it; code that compares or ranks
        ''' scores has to convert it first and handle text that is not numeric.
        ''' </summary>
        Private scoreField As String

        ''' <summary>
        ''' Score messages use InsuranceScoreMessage rather than the InsuranceReportMessage of the
        ''' report-side classes, though both are written as &lt;Message&gt; items.
        ''' </summary>
        Private messagesField() As InsuranceScoreMessage

        ''' <summary>
        ''' Here the name/value pairs sit inside an &lt;Attributes&gt; wrapper with
        ''' &lt;Attribute&gt; items, whereas the Attributes class writes its &lt;Attribute&gt;
        ''' elements bare.
        ''' </summary>
        Private attributesField() As NameValuePair

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ModelId() As String
            Get
                Return Me.modelIdField
            End Get
            Set(ByVal value As String)
                Me.modelIdField = value
                RaisePropertyChanged("ModelId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ModelLabel() As String
            Get
                Return Me.modelLabelField
            End Get
            Set(ByVal value As String)
                Me.modelLabelField = value
                RaisePropertyChanged("ModelLabel")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property RatingState() As String
            Get
                Return Me.ratingStateField
            End Get
            Set(ByVal value As String)
                Me.ratingStateField = value
                RaisePropertyChanged("RatingState")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Score() As String
            Get
                Return Me.scoreField
            End Get
            Set(ByVal value As String)
                Me.scoreField = value
                RaisePropertyChanged("Score")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Messages() As InsuranceScoreMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value() As InsuranceScoreMessage)
                Me.messagesField = value
                RaisePropertyChanged("Messages")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=False)>  _
        Public Property Attributes() As NameValuePair()
            Get
                ' Any new element member added to this class needs the next Order number, 6,
                ' because every other element member already carries one.
                Return Me.attributesField
            End Get
            Set(ByVal value() As NameValuePair)
                Me.attributesField = value
                RaisePropertyChanged("Attributes")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class MileageResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Vehicle, Status and UnitNumber are written in that sequence because of Order 0 to 2.
        ''' </summary>
        Private vehicleField As VMRResultVehicleType

        ''' <summary>
        ''' Plain text here, unlike the typed Status of AttributeResult, so any string is accepted,
        ''' no Specified flag exists, and Nothing omits the element.
        ''' </summary>
        Private statusField As String

        ''' <summary>
        ''' Same rule as the consumer statement's unit number: the XML type is nonNegativeInteger,
        ''' but the String setter performs no check.
        ''' </summary>
        Private unitNumberField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Vehicle() As VMRResultVehicleType
            Get
                ' Edits inside the returned vehicle raise PropertyChanged on the vehicle, not on
                ' this result, so listeners here only hear when the whole vehicle is replaced.
                Return Me.vehicleField
            End Get
            Set(ByVal value As VMRResultVehicleType)
                Me.vehicleField = value
                RaisePropertyChanged("Vehicle")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
                RaisePropertyChanged("Status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)>  _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                RaisePropertyChanged("UnitNumber")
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class VMRResultVehicleType
        Inherits ADPResultVehicleType

        ''' <summary>
        ''' XmlSerializer writes base-type elements before derived ones, so the &lt;Mileage&gt;
        ''' elements follow the inherited vehicle content; Order:=0 ranks Mileage only among this
        ''' class's own members.
        ''' </summary>
        Private mileageField() As MileageType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Mileage", Order:=0)>  _
        Public Property Mileage() As MileageType()
            Get
                ' Each MileageType is written as its own <Mileage> element directly under the
                ' vehicle, with no wrapper, and reading several such elements fills this array in
                ' document order.
                Return Me.mileageField
            End Get
            Set(ByVal value() As MileageType)
                Me.mileageField = value
                ' This class declares neither the event nor the helper, so the notification goes
                ' through the RaisePropertyChanged visible to it, with "Mileage" as the name
                ' listeners receive.
                RaisePropertyChanged("Mileage")
            End Set
        End Property
    End Class
End Namespace
