' Plain data classes describe the option blocks of a risk-report request and are turned into XML
' and back by XmlSerializer. Each class keeps one private field per property, and each setter
' stores the value and then raises PropertyChanged with the property's own name. Options types
' nest: InstantIDOptions holds InstantIDModelsFP2, which holds a StudentDefenderModel, an array of
' ModelRequest (each with ModelOption items) and a FraudPointModelWithOptions. No explicit element
' names are set, so each XML element or attribute takes the exact property name, and renaming a
' property changes the wire format.
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' XmlType puts every element of this class in the namespace shown. All classes below share the
    ''' same namespace, so a nested object comes out in the same XML namespace as its parent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommercialCreditOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String fields start as Nothing, and XmlSerializer writes no element for a null string,
        ''' so an unset report code is simply absent from the request.
        ''' </summary>
        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private ccOptionIdField As String

        ''' <summary>
        ''' XmlSerializer writes these properties as child elements in declaration order, so moving
        ''' a property changes the order of elements in the XML.
        ''' </summary>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set(ByVal value As String)
                Me.reportCodeField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' and also while the deserializer fills the object.
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set(ByVal value As String)
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set(ByVal value As String)
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute, not an element, typed as xs:ID; under XML Schema an ID
        ''' value must be unique within one document. The lowercase name stands as it is, because it
        ''' is also the attribute name on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property ccOptionId() As String
            Get
                Return Me.ccOptionIdField
            End Get
            Set(ByVal value As String)
                Me.ccOptionIdField = value
                Me.RaisePropertyChanged("ccOptionId")
            End Set
        End Property

        ''' <summary>
        ''' Listeners get only the property name from the sender; the new value has to be read back
        ''' from the property.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so subclasses can raise the event for their own properties. RaiseEvent with
        ''' no handlers attached does nothing. The string passed in must match the property name
        ''' exactly, or bound listeners will not see the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Same shape as CommercialCreditOptions, three report strings plus an ID attribute. The only
    ''' difference on the wire is the attribute name, CarrierDiscoveryOptionsId instead of
    ''' ccOptionId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CarrierDiscoveryOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private carrierDiscoveryOptionsIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set(ByVal value As String)
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set(ByVal value As String)
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set(ByVal value As String)
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Another xs:ID attribute. If both option blocks go in one document, its value must differ
        ''' from every other ID value there.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property CarrierDiscoveryOptionsId() As String
            Get
                Return Me.carrierDiscoveryOptionsIdField
            End Get
            Set(ByVal value As String)
                Me.carrierDiscoveryOptionsIdField = value
                Me.RaisePropertyChanged("CarrierDiscoveryOptionsId")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and raiser instead of sharing a base type, so a change
        ''' to notification must be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the report-option classes, these options are Boolean switches plus an ID attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ClueCommercialOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Boolean with no Specified companion is always written, so a value left at its default
        ''' still sends False rather than being left out.
        ''' </summary>
        Private includeCLOverrideField As Boolean

        Private includeMSOverrideField As Boolean

        ''' <summary>
        ''' Paired with the Specified flag below: the value only reaches the XML when that flag is
        ''' True.
        ''' </summary>
        Private claimsDiscoveryPropertyField As Boolean

        Private claimsDiscoveryPropertyFieldSpecified As Boolean

        Private cluecOptionIdField As String

        Public Property IncludeCLOverride() As Boolean
            Get
                Return Me.includeCLOverrideField
            End Get
            Set(ByVal value As Boolean)
                Me.includeCLOverrideField = value
                Me.RaisePropertyChanged("IncludeCLOverride")
            End Set
        End Property

        Public Property IncludeMSOverride() As Boolean
            Get
                Return Me.includeMSOverrideField
            End Get
            Set(ByVal value As Boolean)
                Me.includeMSOverrideField = value
                Me.RaisePropertyChanged("IncludeMSOverride")
            End Set
        End Property

        Public Property ClaimsDiscoveryProperty() As Boolean
            Get
                Return Me.claimsDiscoveryPropertyField
            End Get
            Set(ByVal value As Boolean)
                Me.claimsDiscoveryPropertyField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryProperty")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer recognizes the name pattern property-plus-Specified. When serializing,
        ''' ClaimsDiscoveryProperty is written only if this is True; when deserializing, it is set
        ''' True if the element was present. XmlIgnore keeps the flag itself out of the XML.
        ''' Example: setting ClaimsDiscoveryProperty = True alone leaves this False, and no element
        ''' is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClaimsDiscoveryPropertySpecified() As Boolean
            Get
                Return Me.claimsDiscoveryPropertyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting ClaimsDiscoveryProperty does not touch this flag; callers must set both
                ' for the value to be sent.
                Me.claimsDiscoveryPropertyFieldSpecified = value
                Me.RaisePropertyChanged("ClaimsDiscoveryPropertySpecified")
            End Set
        End Property

        ''' <summary>
        ''' xs:ID attribute. Its name CluecOptionId is the attribute name written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property CluecOptionId() As String
            Get
                Return Me.cluecOptionIdField
            End Get
            Set(ByVal value As String)
                Me.cluecOptionIdField = value
                Me.RaisePropertyChanged("CluecOptionId")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Adds a nested IncludeModels object to the three report strings, which brings in the model
    ''' tree defined below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InstantIDOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        ''' <summary>
        ''' Stays Nothing until assigned, and a null object produces no IncludeModels element, so no
        ''' model options are sent.
        ''' </summary>
        Private includeModelsField As InstantIDModelsFP2

        Private iIDOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set(ByVal value As String)
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set(ByVal value As String)
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set(ByVal value As String)
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the reference it is given. Changes made later to properties of that
        ''' nested object raise that object's own event, not this class's event.
        ''' </summary>
        Public Property IncludeModels() As InstantIDModelsFP2
            Get
                Return Me.includeModelsField
            End Get
            Set(ByVal value As InstantIDModelsFP2)
                Me.includeModelsField = value
                Me.RaisePropertyChanged("IncludeModels")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property IIDOptionId() As String
            Get
                Return Me.iIDOptionIdField
            End Get
            Set(ByVal value As String)
                Me.iIDOptionIdField = value
                Me.RaisePropertyChanged("IIDOptionId")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups the model settings under IncludeModels. Scalar flags, one nested model, an array of
    ''' named model requests and a fraud-point model sit side by side here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InstantIDModelsFP2
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The explicit False matches the Boolean default. With no DefaultValue attribute and no
        ''' Specified flag, Thindex is written every time, whatever its value.
        ''' </summary>
        Private thindexField As Boolean = False

        Private studentDefenderModelField As StudentDefenderModel

        ''' <summary>
        ''' Holds Nothing until assigned. A null array writes no ModelRequests wrapper element at
        ''' all, which is not the same as an empty array.
        ''' </summary>
        Private modelRequestsField() As ModelRequest

        Private disallowTargusEID3220Field As Boolean

        Private disallowTargusEID3220FieldSpecified As Boolean

        Private fraudPointModelField As FraudPointModelWithOptions

        Public Property Thindex() As Boolean
            Get
                Return Me.thindexField
            End Get
            Set(ByVal value As Boolean)
                Me.thindexField = value
                Me.RaisePropertyChanged("Thindex")
            End Set
        End Property

        Public Property StudentDefenderModel() As StudentDefenderModel
            Get
                Return Me.studentDefenderModelField
            End Get
            Set(ByVal value As StudentDefenderModel)
                Me.studentDefenderModelField = value
                Me.RaisePropertyChanged("StudentDefenderModel")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a ModelRequests wrapper with one ModelRequest child per entry. IsNullable
        ''' False means null entries are not written as nil elements. Example: an array of two
        ''' requests gives a wrapper with two child elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property ModelRequests() As ModelRequest()
            Get
                Return Me.modelRequestsField
            End Get
            Set(ByVal value As ModelRequest())
                ' The array reference is stored as given, so changing its elements later raises no
                ' PropertyChanged.
                Me.modelRequestsField = value
                Me.RaisePropertyChanged("ModelRequests")
            End Set
        End Property

        ''' <summary>
        ''' Sent only when the matching Specified flag is True, following the same pattern as
        ''' ClaimsDiscoveryProperty above.
        ''' </summary>
        Public Property DisallowTargusEID3220() As Boolean
            Get
                Return Me.disallowTargusEID3220Field
            End Get
            Set(ByVal value As Boolean)
                Me.disallowTargusEID3220Field = value
                Me.RaisePropertyChanged("DisallowTargusEID3220")
            End Set
        End Property

        ''' <summary>
        ''' Must be set True along with the value. Otherwise the value, even True, never reaches the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DisallowTargusEID3220Specified() As Boolean
            Get
                Return Me.disallowTargusEID3220FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.disallowTargusEID3220FieldSpecified = value
                Me.RaisePropertyChanged("DisallowTargusEID3220Specified")
            End Set
        End Property

        ''' <summary>
        ''' Nothing leaves the FraudPointModel element out. A new instance brings its own
        ''' IncludeRiskIndices default of True.
        ''' </summary>
        Public Property FraudPointModel() As FraudPointModelWithOptions
            Get
                Return Me.fraudPointModelField
            End Get
            Set(ByVal value As FraudPointModelWithOptions)
                Me.fraudPointModelField = value
                Me.RaisePropertyChanged("FraudPointModel")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Two Boolean flags, both initialized False and both always written when this object is
    ''' present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class StudentDefenderModel
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private studentDefenderField As Boolean = False

        Private isStudentApplicantField As Boolean = False

        Public Property StudentDefender() As Boolean
            Get
                Return Me.studentDefenderField
            End Get
            Set(ByVal value As Boolean)
                Me.studentDefenderField = value
                Me.RaisePropertyChanged("StudentDefender")
            End Set
        End Property

        Public Property IsStudentApplicant() As Boolean
            Get
                Return Me.isStudentApplicantField
            End Get
            Set(ByVal value As Boolean)
                Me.isStudentApplicantField = value
                Me.RaisePropertyChanged("IsStudentApplicant")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A named model with an optional list of name/value options. The options repeat the
    ''' wrapper-and-items array shape used by ModelRequests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ModelRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private modelNameField As String

        Private modelOptionsField() As ModelOption

        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(ByVal value As String)
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property

        ''' <summary>
        ''' Written as a ModelOptions wrapper holding ModelOption children. A null array omits the
        ''' wrapper, and null items are not written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property ModelOptions() As ModelOption()
            Get
                Return Me.modelOptionsField
            End Get
            Set(ByVal value As ModelOption())
                Me.modelOptionsField = value
                Me.RaisePropertyChanged("ModelOptions")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A free-form name/value pair of strings. No check is made on either value, so any text passes
    ''' to the XML as is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ModelOption
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private optionNameField As String

        Private optionValueField As String

        Public Property OptionName() As String
            Get
                Return Me.optionNameField
            End Get
            Set(ByVal value As String)
                Me.optionNameField = value
                Me.RaisePropertyChanged("OptionName")
            End Set
        End Property

        Public Property OptionValue() As String
            Get
                Return Me.optionValueField
            End Get
            Set(ByVal value As String)
                Me.optionValueField = value
                Me.RaisePropertyChanged("OptionValue")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a model name with one switch whose default is handled differently from the other
    ''' Booleans in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class FraudPointModelWithOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private modelNameField As String

        ''' <summary>
        ''' The initializer must stay True to agree with DefaultValue(True) below; if the two
        ''' differed, a new object would silently send or drop the flag.
        ''' </summary>
        Private includeRiskIndicesField As Boolean = True

        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(ByVal value As String)
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer skips a member whose value equals its DefaultValue, and a missing element
        ''' leaves the field at its initializer. Example: True writes no IncludeRiskIndices element,
        ''' and on reading the field stays True; False writes the element with false.
        ''' </summary>
        <DefaultValue(True)>
        Public Property IncludeRiskIndices() As Boolean
            Get
                Return Me.includeRiskIndicesField
            End Get
            Set(ByVal value As Boolean)
                ' Raises the event even when the value stays True, matching every other setter
                ' here.
                Me.includeRiskIndicesField = value
                Me.RaisePropertyChanged("IncludeRiskIndices")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notify pattern as the other classes. An exception thrown by a handler propagates
        ''' out of the setter after the field is already stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
