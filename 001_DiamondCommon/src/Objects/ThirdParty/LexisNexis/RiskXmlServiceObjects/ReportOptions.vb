' Defines one option class per report kind, which XmlSerializer turns into XML elements in the
' rule-plan namespace and reads back from them. Each class keeps its values in private fields
' behind public properties. Every setter stores the value and then raises PropertyChanged with the
' property's name, so listeners see each assignment, even one that leaves the value unchanged.
' When the serializer writes an object, each string property that is not Nothing becomes a child
' element, and the option identifier becomes an attribute on the object's own element.
' IDCompassOptions adds Specified flags for its two enum properties, and AutoCheckOptions gives
' Level a default value that the serializer leaves out.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Holds the report code, type and usage for a vehicle-build request, plus its identifier. The
    ''' XmlType namespace qualifies the element names when XmlSerializer writes this type, so the
    ''' three string properties become namespaced child elements in the order they are declared.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleBuildOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields start as Nothing. XmlSerializer writes no element for a string property
        ''' that is still Nothing, so an unset value is absent from the XML rather than written as
        ''' an empty element.
        ''' </summary>
        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private vBDOptionIdField As String

        ''' <summary>
        ''' The setter assigns first and raises the event second, so a PropertyChanged handler that
        ''' reads the property back sees the new value.
        ''' </summary>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute named VBDOptionId on the containing element, not as a child
        ''' element. The xs:ID data type requires the value to be an XML name, so "V1" is valid but
        ''' "1" is not. It must also be unique across the whole document, so two option objects in
        ''' one request cannot share an identifier.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property VBDOptionId() As String
            Get
                Return Me.vBDOptionIdField
            End Get
            Set
                Me.vBDOptionIdField = value
                Me.RaisePropertyChanged("VBDOptionId")
            End Set
        End Property

        ''' <summary>
        ''' Declared to satisfy INotifyPropertyChanged. RaiseEvent does nothing when no handler is
        ''' attached, so setting properties on an object with no listeners, such as one just built
        ''' by the deserializer, does not fail.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can raise the event for its own properties. The string
        ''' passed must match the property name exactly, because listeners filter on that text;
        ''' renaming a property means changing the literal in its setter as well.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Carries the order type, key, service, policy, event, session and search settings for one
    ''' request, plus an identifier attribute. Its two enum properties are value types and can never
    ''' be Nothing. Each therefore has a companion Specified flag, which XmlSerializer checks to
    ''' decide whether that element is written at all.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class IDCompassOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the enum's zero value until it is set. Because it can never be Nothing, it would
        ''' be written every time if the Specified flag did not control it.
        ''' </summary>
        Private orderTypeField As IDCompassOrderTypeEnum

        ''' <summary>
        ''' False by default, so the OrderType element is left out of the serialized XML until a
        ''' caller sets OrderTypeSpecified to True. When reading XML, the serializer sets the flag
        ''' to True if the element is present.
        ''' </summary>
        Private orderTypeFieldSpecified As Boolean

        Private apiKeyField As String

        Private serviceTypeField As String

        Private policyField As String

        Private eventTypeField As String

        Private sessionIDField As String

        Private searchTypeField As IAMSearchTypeEnum

        Private searchTypeFieldSpecified As Boolean

        Private iDCOptionIdField As String

        ''' <summary>
        ''' Assigning OrderType does not change OrderTypeSpecified, so callers must set both, in
        ''' either order. For example, if OrderType is set but the flag stays False, the XML has no
        ''' OrderType element and the chosen value is lost.
        ''' </summary>
        Public Property OrderType() As IDCompassOrderTypeEnum
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to OrderType
        ''' only through the name pattern of the property name followed by Specified, so renaming
        ''' either property breaks the link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrderTypeSpecified() As Boolean
            Get
                Return Me.orderTypeFieldSpecified
            End Get
            Set
                Me.orderTypeFieldSpecified = value
                Me.RaisePropertyChanged("OrderTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Stored and serialized as plain text like the other strings. The class does no masking or
        ''' formatting, so whatever is assigned appears in the element exactly as given.
        ''' </summary>
        Public Property ApiKey() As String
            Get
                Return Me.apiKeyField
            End Get
            Set
                Me.apiKeyField = value
                Me.RaisePropertyChanged("ApiKey")
            End Set
        End Property

        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property

        Public Property Policy() As String
            Get
                Return Me.policyField
            End Get
            Set
                Me.policyField = value
                Me.RaisePropertyChanged("Policy")
            End Set
        End Property

        Public Property EventType() As String
            Get
                Return Me.eventTypeField
            End Get
            Set
                Me.eventTypeField = value
                Me.RaisePropertyChanged("EventType")
            End Set
        End Property

        ''' <summary>
        ''' Like the other strings in this class, an empty string is not the same as Nothing: an
        ''' empty value is written as an empty element, while Nothing writes no element.
        ''' </summary>
        Public Property SessionID() As String
            Get
                Return Me.sessionIDField
            End Get
            Set
                Me.sessionIDField = value
                Me.RaisePropertyChanged("SessionID")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rule as OrderType: the element is written only when SearchTypeSpecified
        ''' is True, and setting this property leaves that flag unchanged.
        ''' </summary>
        Public Property SearchType() As IAMSearchTypeEnum
            Get
                Return Me.searchTypeField
            End Get
            Set
                Me.searchTypeField = value
                Me.RaisePropertyChanged("SearchType")
            End Set
        End Property

        ''' <summary>
        ''' Linked to SearchType by name, in the same way OrderTypeSpecified is linked to OrderType.
        ''' Reading XML that contains a SearchType element sets this flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SearchTypeSpecified() As Boolean
            Get
                Return Me.searchTypeFieldSpecified
            End Get
            Set
                Me.searchTypeFieldSpecified = value
                Me.RaisePropertyChanged("SearchTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as the IDCOptionId attribute with the xs:ID type. As with the other ID-typed
        ''' identifiers here, the value must be an XML name and must be unique in the document.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property IDCOptionId() As String
            Get
                Return Me.iDCOptionIdField
            End Get
            Set
                Me.iDCOptionIdField = value
                Me.RaisePropertyChanged("IDCOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds the blind, encrypt, intended-use, level and sub-identifier settings, plus an
    ''' identifier attribute. Unlike the other option classes, it gives one property, Level, a
    ''' starting value that matches its DefaultValue attribute.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AutoCheckOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private blindField As String

        Private encryptField As String

        Private intendedUseField As String

        ''' <summary>
        ''' Starts as "FULL", the same value the DefaultValue attribute declares, and the two must
        ''' stay equal. XmlSerializer leaves Level out whenever it equals the declared default, and
        ''' a reader that finds no Level element keeps this starting value. When the two match,
        ''' leaving the element out on writing and restoring the value on reading give back the same
        ''' value.
        ''' </summary>
        Private levelField As String = "FULL"

        Private subIdField As String

        Private autoCheckOptionIdField As String

        Public Property Blind() As String
            Get
                Return Me.blindField
            End Get
            Set
                Me.blindField = value
                Me.RaisePropertyChanged("Blind")
            End Set
        End Property

        Public Property Encrypt() As String
            Get
                Return Me.encryptField
            End Get
            Set
                Me.encryptField = value
                Me.RaisePropertyChanged("Encrypt")
            End Set
        End Property

        Public Property IntendedUse() As String
            Get
                Return Me.intendedUseField
            End Get
            Set
                Me.intendedUseField = value
                Me.RaisePropertyChanged("IntendedUse")
            End Set
        End Property

        ''' <summary>
        ''' While the value is "FULL", XmlSerializer writes no Level element, so a request left at
        ''' the default carries no Level at all. The comparison is a case-sensitive string
        ''' comparison, so "full" in lower case is written out. Setting Nothing also writes no
        ''' element, but reading that XML back gives "FULL", not Nothing.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute("FULL")>  _
        Public Property Level() As String
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
                Me.RaisePropertyChanged("Level")
            End Set
        End Property

        Public Property SubId() As String
            Get
                Return Me.subIdField
            End Get
            Set
                Me.subIdField = value
                Me.RaisePropertyChanged("SubId")
            End Set
        End Property

        ''' <summary>
        ''' Written as the AutoCheckOptionId attribute with the xs:ID type, so the value must be an
        ''' XML name that no other ID attribute in the same document uses.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property AutoCheckOptionId() As String
            Get
                Return Me.autoCheckOptionIdField
            End Get
            Set
                Me.autoCheckOptionIdField = value
                Me.RaisePropertyChanged("AutoCheckOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has the same members as VehicleBuildOptions: report code, type and usage elements plus an
    ''' ID-typed identifier attribute. Because it is a separate type, an instance cannot be used
    ''' where another option class is expected, even though their members match.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private vINsightsOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' The attribute is named VINsightsOptionId, exactly as the property is spelled. Its xs:ID
        ''' type gives the same naming and uniqueness rules as the other ID-typed identifiers.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property VINsightsOptionId() As String
            Get
                Return Me.vINsightsOptionIdField
            End Get
            Set
                Me.vINsightsOptionIdField = value
                Me.RaisePropertyChanged("VINsightsOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Another report-code, type and usage option set, for telematics requests. Its values are
    ''' serialized with the same element rules as the classes above.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TelematicsOnDemandOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private tLMXOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' Written as the TLMXOptionId attribute. The ID type rejects a value that starts with a
        ''' digit, and the value must not repeat any other ID in the document.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property TLMXOptionId() As String
            Get
                Return Me.tLMXOptionIdField
            End Get
            Set
                Me.tLMXOptionIdField = value
                Me.RaisePropertyChanged("TLMXOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Report-code, type and usage options for a payment-history request. Its identifier attribute
    ''' has the shorter name OptionId, which is the attribute name that appears in the XML.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsurancePaymentHistoryOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private optionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' ID-typed like most identifiers here. Because uniqueness covers the whole document, this
        ''' value also must not repeat an identifier used by any other option class in the same
        ''' request.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property OptionId() As String
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Report-code, type and usage options for a text-for-quote request. Its identifier attribute
    ''' is a plain string rather than an xs:ID.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TextForQuoteOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private tfqOptionIdField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' No DataType is given, so the attribute is an ordinary string. A value such as "123",
        ''' which an ID-typed attribute would reject, is accepted here, and the type does not rule
        ''' out duplicates. The attribute name is the lower-case property name exactly as written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property tfqOptionId() As String
            Get
                Return Me.tfqOptionIdField
            End Get
            Set
                Me.tfqOptionIdField = value
                Me.RaisePropertyChanged("tfqOptionId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Report-code, type and usage options for a current-carrier request. Like TextForQuoteOptions,
    ''' its identifier attribute has no ID typing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CurrentCarrierOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportCodeField As String

        Private reportTypeField As String

        Private reportUsageField As String

        Private currentCarrierOptionsIDField As String

        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property

        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        ''' <summary>
        ''' A plain string attribute named currentCarrierOptionsID, spelled exactly as the property
        ''' is. It has no XML-name or uniqueness rule from its type, and it is omitted when left as
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property currentCarrierOptionsID() As String
            Get
                Return Me.currentCarrierOptionsIDField
            End Get
            Set
                Me.currentCarrierOptionsIDField = value
                Me.RaisePropertyChanged("currentCarrierOptionsID")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Listeners are called in the order they were attached, on the thread that ran the setter,
        ''' and before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
