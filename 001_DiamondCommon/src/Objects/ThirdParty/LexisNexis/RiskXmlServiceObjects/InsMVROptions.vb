' Defines the objects that XmlSerializer writes to, and reads back from, an InsMVROptions element
' in the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. InsMVROptions sits at the top of
' this graph. It holds the per-state flag groups (StateSoundexType, StateAmplifiedType, and
' StateSpecificMvrType with its OR, WA and NH children), optional scalar settings paired with
' XxxSpecified flags, a list of InsMVRNameValue pairs and an ID attribute. Each class keeps every
' value in a private backing field and raises its own PropertyChanged event from each setter.
' Which elements reach the XML depends on which members are non-null, differ from their declared
' default, or are flagged as specified.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsMVROptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Nested flag group for the Soundex element. When this is Nothing, XmlSerializer writes no
    ''' Soundex element at all, which is different from writing one whose flags are all False.
    ''' </summary>
    Private soundexField As StateSoundexType

    Private amplifiedField As StateAmplifiedType

    Private serviceField As StateSpecificMvrType

    ''' <summary>
    ''' Has no effect on output unless forcedDMVFieldSpecified is also True, because XmlSerializer
    ''' pairs ForcedDMV with ForcedDMVSpecified.
    ''' </summary>
    Private forcedDMVField As Boolean

    ''' <summary>
    ''' XmlSerializer writes ForcedDMV only when this flag is True, and sets it to True on reading
    ''' when the element is present. A False ForcedDMV can therefore still be sent explicitly.
    ''' </summary>
    Private forcedDMVFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string element with no Specified partner. Nothing omits the element, while an empty
    ''' string writes an empty element.
    ''' </summary>
    Private noDMVorderField As String

    Private renewalField As ActivityFileBitType

    ''' <summary>
    ''' Governs whether Renewal is written. Renewal is a reference-typed ActivityFileBitType, so
    ''' XmlSerializer omits it only when this flag is False.
    ''' </summary>
    Private renewalFieldSpecified As Boolean

    Private activityFileBitField As ActivityFileBitType

    Private activityFileBitFieldSpecified As Boolean

    ''' <summary>
    ''' Written as a child element only when it is not Nothing. No format or length is checked here.
    ''' </summary>
    Private dFSNumberField As String

    Private overrideDriverHistoryAgeField As DriverHistoryAgeEnum

    ''' <summary>
    ''' Without this set to True, OverrideDriverHistoryAge is left out of the output whatever its
    ''' enum value, including the enum's zero value.
    ''' </summary>
    Private overrideDriverHistoryAgeFieldSpecified As Boolean

    ''' <summary>
    ''' Serialized as a NamedOptions wrapper element with one NamedOption child per array entry. A
    ''' Nothing array writes no wrapper.
    ''' </summary>
    Private namedOptionsField() As InsMVRNameValue

    ''' <summary>
    ''' Written as the MvrOptionId attribute of the InsMVROptions element rather than as a child
    ''' element.
    ''' </summary>
    Private mvrOptionIdField As String

    '''<remarks/>
    Public Property Soundex() As StateSoundexType
        Get
            Return Me.soundexField
        End Get
        Set
            Me.soundexField = Value
            ' The field is assigned before the event is raised, so handlers that read Soundex see
            ' the new value. The event fires even when the same value is assigned again.
            Me.RaisePropertyChanged("Soundex")
        End Set
    End Property

    '''<remarks/>
    Public Property Amplified() As StateAmplifiedType
        Get
            Return Me.amplifiedField
        End Get
        Set
            Me.amplifiedField = Value
            Me.RaisePropertyChanged("Amplified")
        End Set
    End Property

    '''<remarks/>
    Public Property Service() As StateSpecificMvrType
        Get
            Return Me.serviceField
        End Get
        Set
            Me.serviceField = Value
            Me.RaisePropertyChanged("Service")
        End Set
    End Property

    '''<remarks/>
    Public Property ForcedDMV() As Boolean
        Get
            Return Me.forcedDMVField
        End Get
        Set
            ' Assigning ForcedDMV does not touch ForcedDMVSpecified. Callers that want the value
            ' sent must set both properties.
            Me.forcedDMVField = Value
            Me.RaisePropertyChanged("ForcedDMV")
        End Set
    End Property

    '''<remarks/>
    <XmlIgnore()>
    Public Property ForcedDMVSpecified() As Boolean
        Get
            Return Me.forcedDMVFieldSpecified
        End Get
        Set
            ' The flag is marked XmlIgnore, so it controls serialization of ForcedDMV without
            ' appearing in the XML itself.
            Me.forcedDMVFieldSpecified = Value
            Me.RaisePropertyChanged("ForcedDMVSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property NoDMVorder() As String
        Get
            Return Me.noDMVorderField
        End Get
        Set
            ' No trimming or validation happens here. Whatever string is assigned is exactly what
            ' gets serialized.
            Me.noDMVorderField = Value
            Me.RaisePropertyChanged("NoDMVorder")
        End Set
    End Property

    '''<remarks/>
    Public Property Renewal() As ActivityFileBitType
        Get
            Return Me.renewalField
        End Get
        Set
            Me.renewalField = Value
            Me.RaisePropertyChanged("Renewal")
        End Set
    End Property

    '''<remarks/>
    <XmlIgnore()>
    Public Property RenewalSpecified() As Boolean
        Get
            Return Me.renewalFieldSpecified
        End Get
        Set
            ' The name RenewalSpecified is what links this flag to Renewal for XmlSerializer.
            ' Renaming either property breaks that pairing.
            Me.renewalFieldSpecified = Value
            Me.RaisePropertyChanged("RenewalSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property ActivityFileBit() As ActivityFileBitType
        Get
            Return Me.activityFileBitField
        End Get
        Set
            ' ActivityFileBit shares its type with Renewal but has its own Specified flag, so the
            ' two are emitted independently.
            Me.activityFileBitField = Value
            Me.RaisePropertyChanged("ActivityFileBit")
        End Set
    End Property

    '''<remarks/>
    <XmlIgnore()>
    Public Property ActivityFileBitSpecified() As Boolean
        Get
            Return Me.activityFileBitFieldSpecified
        End Get
        Set
            Me.activityFileBitFieldSpecified = Value
            Me.RaisePropertyChanged("ActivityFileBitSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property DFSNumber() As String
        Get
            Return Me.dFSNumberField
        End Get
        Set
            Me.dFSNumberField = Value
            Me.RaisePropertyChanged("DFSNumber")
        End Set
    End Property

    '''<remarks/>
    Public Property OverrideDriverHistoryAge() As DriverHistoryAgeEnum
        Get
            Return Me.overrideDriverHistoryAgeField
        End Get
        Set
            Me.overrideDriverHistoryAgeField = Value
            Me.RaisePropertyChanged("OverrideDriverHistoryAge")
        End Set
    End Property

    '''<remarks/>
    <XmlIgnore()>
    Public Property OverrideDriverHistoryAgeSpecified() As Boolean
        Get
            Return Me.overrideDriverHistoryAgeFieldSpecified
        End Get
        Set
            ' Setting this to False after a value was assigned suppresses the element on the next
            ' serialization without clearing the stored enum value.
            Me.overrideDriverHistoryAgeFieldSpecified = Value
            Me.RaisePropertyChanged("OverrideDriverHistoryAgeSpecified")
        End Set
    End Property

    '''<remarks/>
    <XmlArrayItem("NamedOption", IsNullable:=False)>
    Public Property NamedOptions() As InsMVRNameValue()
        Get
            Return Me.namedOptionsField
        End Get
        Set
            ' Only replacing the whole array raises PropertyChanged. Changing an entry inside the
            ' existing array raises nothing on this object.
            Me.namedOptionsField = Value
            Me.RaisePropertyChanged("NamedOptions")
        End Set
    End Property

    '''<remarks/>
    <XmlAttributeAttribute(DataType:="ID")>
    Public Property MvrOptionId() As String
        Get
            Return Me.mvrOptionIdField
        End Get
        Set
            ' The schema type is xs:ID, which requires an NCName that is unique within the XML
            ' document. The string is stored as given.
            Me.mvrOptionIdField = Value
            Me.RaisePropertyChanged("MvrOptionId")
        End Set
    End Property

    ''' <summary>
    ''' Declared separately in every class in this file, so a listener on InsMVROptions hears
    ''' nothing when a property of a nested object such as Soundex changes.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' VB's RaiseEvent does nothing when no handler is attached, so setters work with no
        ' subscribers. The event arguments carry only the property name string passed by each
        ' setter.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateSoundexType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The False initializers match DefaultValue(False). A freshly constructed StateSoundexType
    ''' therefore serializes as an element with no children.
    ''' </summary>
    Private ilField As Boolean = False

    Private mdField As Boolean = False

    Private flField As Boolean = False

    Private nhField As Boolean = False

    '''<remarks/>
    <XmlElement(Order:=0),
     DefaultValue(False)>
    Public Property IL() As Boolean
        Get
            Return Me.ilField
        End Get
        Set
            ' Because of DefaultValue(False), XmlSerializer omits IL whenever it is False. Only
            ' True values appear in the XML.
            Me.ilField = Value
            Me.RaisePropertyChanged("IL")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1),
     DefaultValue(False)>
    Public Property MD() As Boolean
        Get
            Return Me.mdField
        End Get
        Set
            Me.mdField = Value
            Me.RaisePropertyChanged("MD")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=2),
     DefaultValue(False)>
    Public Property FL() As Boolean
        Get
            Return Me.flField
        End Get
        Set
            Me.flField = Value
            Me.RaisePropertyChanged("FL")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=3),
     DefaultValue(False)>
    Public Property NH() As Boolean
        Get
            ' Together with the other elements here, NH carries an explicit Order. XmlSerializer
            ' requires that once one member of a class uses Order, all its serialized members do,
            ' and it writes them in that sequence.
            Return Me.nhField
        End Get
        Set
            Me.nhField = Value
            Me.RaisePropertyChanged("NH")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateAmplifiedType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Same pattern as StateSoundexType: only flags set to True are written, FL first and then GA,
    ''' per their Order values.
    ''' </summary>
    Private flField As Boolean = False

    Private gaField As Boolean = False

    '''<remarks/>
    <XmlElement(Order:=0),
     DefaultValue(False)>
    Public Property FL() As Boolean
        Get
            Return Me.flField
        End Get
        Set
            Me.flField = Value
            Me.RaisePropertyChanged("FL")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1),
     DefaultValue(False)>
    Public Property GA() As Boolean
        Get
            Return Me.gaField
        End Get
        Set
            Me.gaField = Value
            Me.RaisePropertyChanged("GA")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateSpecificMvrType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each state child is an object rather than a Boolean. A Nothing child omits that state's
    ''' element, while an instance with every flag False writes an empty element.
    ''' </summary>
    Private orField As StateSpecificMvrTypeOR

    Private waField As StateSpecificMvrTypeWA

    Private nhField As StateSpecificMvrTypeNH

    '''<remarks/>
    <XmlElement(Order:=0)>
    Public Property [OR]() As StateSpecificMvrTypeOR
        Get
            ' [OR] is bracketed only because OR is a VB keyword. The serialized element name is
            ' OR.
            Return Me.orField
        End Get
        Set
            Me.orField = Value
            ' The notification name is written without brackets, matching the property name that
            ' binding code sees.
            Me.RaisePropertyChanged("OR")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1)>
    Public Property WA() As StateSpecificMvrTypeWA
        Get
            Return Me.waField
        End Get
        Set
            Me.waField = Value
            Me.RaisePropertyChanged("WA")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=2)>
    Public Property NH() As StateSpecificMvrTypeNH
        Get
            Return Me.nhField
        End Get
        Set
            Me.nhField = Value
            Me.RaisePropertyChanged("NH")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateSpecificMvrTypeOR
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' AnonymousType:=True maps this class to a type declared inline under the OR element of
    ''' StateSpecificMvrType, not to a named schema type.
    ''' </summary>
    Private courtField As Boolean = False

    Private driverField As Boolean = False

    '''<remarks/>
    <XmlElement(Order:=0),
     DefaultValue(False)>
    Public Property Court() As Boolean
        Get
            Return Me.courtField
        End Get
        Set
            Me.courtField = Value
            Me.RaisePropertyChanged("Court")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1),
     DefaultValue(False)>
    Public Property Driver() As Boolean
        Get
            Return Me.driverField
        End Get
        Set
            Me.driverField = Value
            Me.RaisePropertyChanged("Driver")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateSpecificMvrTypeWA
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The three WA flags are independent Booleans. Nothing here stops several of them from being
    ''' True at once.
    ''' </summary>
    Private nonCommercialField As Boolean = False

    Private commercialField As Boolean = False

    Private lifeField As Boolean = False

    '''<remarks/>
    <XmlElement(Order:=0),
     DefaultValue(False)>
    Public Property NonCommercial() As Boolean
        Get
            Return Me.nonCommercialField
        End Get
        Set
            Me.nonCommercialField = Value
            Me.RaisePropertyChanged("NonCommercial")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1),
     DefaultValue(False)>
    Public Property Commercial() As Boolean
        Get
            Return Me.commercialField
        End Get
        Set
            Me.commercialField = Value
            Me.RaisePropertyChanged("Commercial")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=2),
     DefaultValue(False)>
    Public Property Life() As Boolean
        Get
            Return Me.lifeField
        End Get
        Set
            Me.lifeField = Value
            Me.RaisePropertyChanged("Life")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class StateSpecificMvrTypeNH
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Anonymous inline type for the NH child of StateSpecificMvrType. It is unrelated to the
    ''' Boolean NH flag in StateSoundexType.
    ''' </summary>
    Private lifeField As Boolean = False

    Private insuranceField As Boolean = False

    '''<remarks/>
    <XmlElement(Order:=0),
     DefaultValue(False)>
    Public Property Life() As Boolean
        Get
            Return Me.lifeField
        End Get
        Set
            Me.lifeField = Value
            Me.RaisePropertyChanged("Life")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(Order:=1),
     DefaultValue(False)>
    Public Property Insurance() As Boolean
        Get
            Return Me.insuranceField
        End Get
        Set
            Me.insuranceField = Value
            Me.RaisePropertyChanged("Insurance")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

#Region "InsMVRNameValue"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsMVRNameValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Name and Value carry no XML attributes, so each is written as a child element and omitted
    ''' when Nothing.
    ''' </summary>
    Private nameField As String

    Private valueField As String

    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = Value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside this setter, Value refers to the implicit setter parameter, not to the Value
            ' property, so this line stores the incoming string rather than reading the property.
            Me.valueField = Value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property

    ''' <summary>
    ''' Only setter calls raise this event. Changes applied through the backing fields during
    ''' deserialization are not reported.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so a derived class can raise notifications for its own properties using the same
    ''' event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

#End Region


End Namespace
