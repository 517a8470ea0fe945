' Defines the XML shapes of three inquiry sections (InquiryClueAuto, InquiryMotorVehicle and
' InquiryCommericalCredit) together with the type and search-by classes they nest, all bound to
' the urn:lnrisk rule-plan namespace for System.Xml.Serialization.XmlSerializer. Each class is a
' plain property bag: every setter stores its value and raises PropertyChanged, and nothing is
' validated or computed. Callers build a graph from the top down, where an inquiry holds a
' SearchBy object that holds arrays of IdentificationType, and then hand the root to the
' serializer. The serializer reads the attributes here to choose element, attribute, text and
' wrapper names. Optional members are paired with a Specified Boolean, which must be True before
' the value is written.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' AnonymousType:=True makes the serializer treat this as an inline type with no named schema
    ''' complexType, and the elements it writes are qualified by the rule-plan namespace.
    ''' DebuggerStepThrough makes the debugger step over every accessor in the class, so a
    ''' breakpoint inside one is skipped while that attribute stays.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryClueAuto
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Written as repeated sibling Parameter elements with no wrapper, because the property
        ''' puts XmlElement on an array. A Nothing or zero-length array writes no Parameter element
        ''' at all.
        ''' </summary>
        Private parameterField() As ParameterType
        ''' <summary>
        ''' usageField and usageFieldSpecified act as one pair. XmlSerializer writes Usage only
        ''' while the flag is True, and when it reads XML it sets the flag to True if a Usage
        ''' element is present.
        ''' </summary>
        Private usageField As ClueAutoUsage
        Private usageFieldSpecified As Boolean
        Private optionIdField As IdentificationType
        Private typeField As InquiryClueAutoType
        Private formatField As String
        Private searchByField As CLUEAutoSearchBy

        ''' <summary>
        ''' The Order values 0 to 5 fix the element sequence in the output. Once one serialized
        ''' element member of a class carries an Order, XmlSerializer requires all of them to carry
        ''' one, so a member added here needs the next Order number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Parameter", Order:=0)>
        Public Property Parameter() As ParameterType()
            Get
                Return Me.parameterField
            End Get
            Set(value As ParameterType())
                Me.parameterField = value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Usage() As ClueAutoUsage
            Get
                Return Me.usageField
            End Get
            Set(value As ClueAutoUsage)
                ' Assigning Usage leaves UsageSpecified untouched. A caller that sets Usage but
                ' leaves the flag False gets XML with no Usage element.
                Me.usageField = value
                Me.RaisePropertyChanged("Usage")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer links the flag to Usage
        ''' only through the name pattern of the property name plus Specified, so renaming either
        ''' property breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property UsageSpecified() As Boolean
            Get
                Return Me.usageFieldSpecified
            End Get
            Set(value As Boolean)
                Me.usageFieldSpecified = value
                Me.RaisePropertyChanged("UsageSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <summary>
        ''' The property is bracketed because Type is a Visual Basic keyword. It is still written as
        ''' a Type element, and InquiryClueAutoType shapes that element's attributes and text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property [Type]() As InquiryClueAutoType
            Get
                Return Me.typeField
            End Get
            Set(value As InquiryClueAutoType)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing Format is left out of the output instead of being written as an empty element,
        ''' while an empty string produces an empty Format element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property Format() As String
            Get
                Return Me.formatField
            End Get
            Set(value As String)
                Me.formatField = value
                Me.RaisePropertyChanged("Format")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property SearchBy() As CLUEAutoSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As CLUEAutoSearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <summary>
        ''' Handlers run synchronously on the thread that called the setter. With no subscriber,
        ''' RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter calls this after storing its field, even when the new value equals the old
        ''' one, so handlers get one notification per assignment rather than per real change. It is
        ''' Protected so that a subclass can raise notifications for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Serialized as the Type element of InquiryClueAuto. The five YesNo properties become XML
    ''' attributes of that element and Value becomes its text content, giving a shape like &lt;Type
    ''' vinSearch="..." attachments="..."&gt;text&lt;/Type&gt;.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryClueAutoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each YesNo attribute is written only when its paired Specified flag is True. With all
        ''' five flags False, the element carries only its text.
        ''' </summary>
        Private subjectSearchField As YesNo
        Private subjectSearchFieldSpecified As Boolean
        Private vinSearchField As YesNo
        Private vinSearchFieldSpecified As Boolean
        Private driverDiscoveryField As YesNo
        Private driverDiscoveryFieldSpecified As Boolean
        Private currentCarrierField As YesNo
        Private currentCarrierFieldSpecified As Boolean
        Private attachmentsField As YesNo
        Private attachmentsFieldSpecified As Boolean
        Private valueField As String

        ''' <summary>
        ''' XmlAttribute with no explicit name uses the property name, so the attribute is spelled
        ''' subjectSearch on the wire, and renaming the property changes the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property subjectSearch() As YesNo
            Get
                Return Me.subjectSearchField
            End Get
            Set(value As YesNo)
                Me.subjectSearchField = value
                Me.RaisePropertyChanged("subjectSearch")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property subjectSearchSpecified() As Boolean
            Get
                Return Me.subjectSearchFieldSpecified
            End Get
            Set(value As Boolean)
                Me.subjectSearchFieldSpecified = value
                Me.RaisePropertyChanged("subjectSearchSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property vinSearch() As YesNo
            Get
                Return Me.vinSearchField
            End Get
            Set(value As YesNo)
                Me.vinSearchField = value
                Me.RaisePropertyChanged("vinSearch")
            End Set
        End Property

        ''' <summary>
        ''' Setting vinSearch and setting vinSearchSpecified raise two separate notifications, so a
        ''' listener that watches only the value cannot tell whether the value will be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property vinSearchSpecified() As Boolean
            Get
                Return Me.vinSearchFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vinSearchFieldSpecified = value
                Me.RaisePropertyChanged("vinSearchSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property driverDiscovery() As YesNo
            Get
                Return Me.driverDiscoveryField
            End Get
            Set(value As YesNo)
                Me.driverDiscoveryField = value
                Me.RaisePropertyChanged("driverDiscovery")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property driverDiscoverySpecified() As Boolean
            Get
                Return Me.driverDiscoveryFieldSpecified
            End Get
            Set(value As Boolean)
                Me.driverDiscoveryFieldSpecified = value
                Me.RaisePropertyChanged("driverDiscoverySpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property currentCarrier() As YesNo
            Get
                Return Me.currentCarrierField
            End Get
            Set(value As YesNo)
                Me.currentCarrierField = value
                Me.RaisePropertyChanged("currentCarrier")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property currentCarrierSpecified() As Boolean
            Get
                Return Me.currentCarrierFieldSpecified
            End Get
            Set(value As Boolean)
                Me.currentCarrierFieldSpecified = value
                Me.RaisePropertyChanged("currentCarrierSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property attachments() As YesNo
            Get
                Return Me.attachmentsField
            End Get
            Set(value As YesNo)
                Me.attachmentsField = value
                Me.RaisePropertyChanged("attachments")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property attachmentsSpecified() As Boolean
            Get
                Return Me.attachmentsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.attachmentsFieldSpecified = value
                Me.RaisePropertyChanged("attachmentsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' XmlText places Value between the start and end tags of the Type element. A Nothing Value
        ''' leaves the element with attributes only.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class has its own copy of this helper and event. A listener attached to an
        ''' InquiryClueAuto therefore hears nothing when a property of its nested Type or SearchBy
        ''' object changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A named type, not anonymous, holding four optional lists of IdentificationType. Each list is
    ''' written as a wrapper element named after the property, with one child per entry, so three
    ''' vehicles give a Vehicles element containing three Vehicle children.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CLUEAutoSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing array omits its wrapper entirely, while a zero-length array still writes an
        ''' empty wrapper element such as &lt;Subjects /&gt;.
        ''' </summary>
        Private subjectsField() As IdentificationType
        Private vehiclesField() As IdentificationType
        Private policiesField() As IdentificationType
        Private addressesField() As IdentificationType

        ''' <summary>
        ''' IsNullable:=False makes the serializer skip a Nothing entry instead of writing it with
        ''' xsi:nil. The number of children written can therefore be lower than the array length.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set(value As IdentificationType())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=False)>
        Public Property Vehicles() As IdentificationType()
            Get
                Return Me.vehiclesField
            End Get
            Set(value As IdentificationType())
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=False)>
        Public Property Policies() As IdentificationType()
            Get
                Return Me.policiesField
            End Get
            Set(value As IdentificationType())
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property

        ''' <summary>
        ''' The wrapper is named Addresses, but each child is written as InsuranceAddress rather
        ''' than as the singular of the property name.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=False)>
        Public Property Addresses() As IdentificationType()
            Get
                Return Me.addressesField
            End Get
            Set(value As IdentificationType())
                Me.addressesField = value
                Me.RaisePropertyChanged("Addresses")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' With Order values 0 and 1, SearchBy is written before OptionId here, the reverse of
    ''' InquiryClueAuto, where OptionId comes before SearchBy.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryMotorVehicle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Both members are reference values, so Nothing leaves the element out and no Specified
        ''' flag is needed.
        ''' </summary>
        Private searchByField As MotorVehicleSearchBy
        Private optionIdField As IdentificationType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property SearchBy() As MotorVehicleSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As MotorVehicleSearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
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
    ''' Carries only a subject list. Unlike CLUEAutoSearchBy, the array uses XmlArray(Order:=0),
    ''' which fixes it as the first element and makes Order mandatory for any element member added
    ''' later.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class MotorVehicleSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectsField() As IdentificationType

        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
         System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set(value As IdentificationType())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Written in the fixed order OverrideDataProvider, OverrideDupeCheck, Attract, SearchBy. The
    ''' two override members follow the Specified rule, so a new instance with no flags set
    ''' serializes only Attract and SearchBy, and those only when they are not Nothing.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InquiryCommericalCredit
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The stored value is never serialized until OverrideDataProviderSpecified is True, so
        ''' assigning it alone has no effect on the XML. The same holds for overrideDupeCheckField
        ''' and its flag.
        ''' </summary>
        Private overrideDataProviderField As DataProviderEnum
        Private overrideDataProviderFieldSpecified As Boolean
        Private overrideDupeCheckField As DupeOverrideEnum
        Private overrideDupeCheckFieldSpecified As Boolean
        Private attractField As CommericalCreditAttract
        Private searchByField As CommericalCreditSearchBy

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property OverrideDataProvider() As DataProviderEnum
            Get
                Return Me.overrideDataProviderField
            End Get
            Set(value As DataProviderEnum)
                Me.overrideDataProviderField = value
                Me.RaisePropertyChanged("OverrideDataProvider")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OverrideDataProviderSpecified() As Boolean
            Get
                Return Me.overrideDataProviderFieldSpecified
            End Get
            Set(value As Boolean)
                Me.overrideDataProviderFieldSpecified = value
                Me.RaisePropertyChanged("OverrideDataProviderSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property OverrideDupeCheck() As DupeOverrideEnum
            Get
                Return Me.overrideDupeCheckField
            End Get
            Set(value As DupeOverrideEnum)
                Me.overrideDupeCheckField = value
                Me.RaisePropertyChanged("OverrideDupeCheck")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OverrideDupeCheckSpecified() As Boolean
            Get
                Return Me.overrideDupeCheckFieldSpecified
            End Get
            Set(value As Boolean)
                Me.overrideDupeCheckFieldSpecified = value
                Me.RaisePropertyChanged("OverrideDupeCheckSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property Attract() As CommericalCreditAttract
            Get
                Return Me.attractField
            End Get
            Set(value As CommericalCreditAttract)
                Me.attractField = value
                Me.RaisePropertyChanged("Attract")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property SearchBy() As CommericalCreditSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As CommericalCreditSearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' No member carries an XmlElement attribute, so LineOfBusiness and PolicyRatingState are
    ''' written as child elements named exactly like the properties, in the rule-plan namespace. No
    ''' Order is used anywhere in the class, so adding Order to just one member would break
    ''' serialization.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommericalCreditAttract
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing LineOfBusiness produces no element. It has no Specified flag because a
        ''' reference value can already express absence.
        ''' </summary>
        Private lineOfBusinessField As String
        Private policyRatingStateField As StateEnum
        Private policyRatingStateFieldSpecified As Boolean

        Public Property LineOfBusiness() As String
            Get
                Return Me.lineOfBusinessField
            End Get
            Set(value As String)
                Me.lineOfBusinessField = value
                Me.RaisePropertyChanged("LineOfBusiness")
            End Set
        End Property

        Public Property PolicyRatingState() As StateEnum
            Get
                Return Me.policyRatingStateField
            End Get
            Set(value As StateEnum)
                Me.policyRatingStateField = value
                Me.RaisePropertyChanged("PolicyRatingState")
            End Set
        End Property

        ''' <summary>
        ''' Paired with PolicyRatingState by name. Unless this is set to True, the state element is
        ''' dropped even after PolicyRatingState has been assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PolicyRatingStateSpecified() As Boolean
            Get
                Return Me.policyRatingStateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.policyRatingStateFieldSpecified = value
                Me.RaisePropertyChanged("PolicyRatingStateSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Lists subjects under a Subjects wrapper and businesses under a Businesses wrapper. Both
    ''' lists may be sent together, and either may be Nothing to leave it out.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommericalCreditSearchBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectsField() As IdentificationType
        Private businessesField() As IdentificationType

        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set(value As IdentificationType())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <summary>
        ''' Because Nothing entries are skipped, a Businesses array of two items with one Nothing
        ''' entry yields a single Business child.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Business", IsNullable:=False)>
        Public Property Businesses() As IdentificationType()
            Get
                Return Me.businessesField
            End Get
            Set(value As IdentificationType())
                Me.businessesField = value
                Me.RaisePropertyChanged("Businesses")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
