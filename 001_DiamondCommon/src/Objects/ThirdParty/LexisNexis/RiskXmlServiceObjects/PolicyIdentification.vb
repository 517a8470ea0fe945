' Defines the XML request shapes for several inquiry types sent to a risk rule-plan web service.
' Each inquiry class pairs a search-criteria block with an OptionId, and the criteria blocks nest
' subjects, businesses, policies or addresses as IdentificationType values. XmlSerializer walks
' these objects from the inquiry root downward, writing each property as a child element in one
' shared namespace. Every setter first stores the value and then raises PropertyChanged with the
' property's name, so listeners observe the new value. No setter validates its input; callers fill
' the objects before serialization and read them back after deserialization.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryNationalCreditFile
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The criteria are written as the first child element because the SearchBy property
        ''' carries Order 0 and OptionId carries Order 1. When XmlSerializer reads a document, it
        ''' expects the elements in that same order.
        ''' </summary>
        Private searchByField As NcfSearchBy

        ''' <summary>
        ''' A reference-type field, so a value left as Nothing leaves the OptionId element out of
        ''' the output instead of writing an empty element.
        ''' </summary>
        Private optionIdField As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property SearchBy() As NcfSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                ' The field is assigned before the event is raised so that a handler reading
                ' SearchBy sees the new value. The event fires even when the same reference is
                ' assigned again.
                Me.searchByField = Value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = Value
                ' The string literal must match the property name exactly, because listeners
                ' compare it to decide what to refresh. If the property is renamed and this
                ' literal is not, notifications for it stop reaching those listeners.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so unobserved objects pay only
            ' for the assignment. Handlers run synchronously inside the setter, so an exception
            ' thrown by one escapes from the property assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class NcfSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This is the only child of the NCF search block. NcfSearchBy is declared without
        ''' AnonymousType, so it is a named schema type, unlike the inquiry classes around it.
        ''' </summary>
        Private subjectsField As NcfSearchBySubjects

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subjects() As NcfSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = Value
                ' The event reports the replacement of the Subjects object as a whole. Later
                ' changes made inside that object raise events on that object, not here.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class NcfSearchBySubjects
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Order 0 places PrimarySubject ahead of JointSubject in the XML. Both fields share the
        ''' IdentificationType shape, and either can be Nothing, in which case its element is
        ''' skipped.
        ''' </summary>
        Private primarySubjectField As IdentificationType

        Private jointSubjectField As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property PrimarySubject() As IdentificationType
            Get
                Return Me.primarySubjectField
            End Get
            Set
                Me.primarySubjectField = Value
                Me.RaisePropertyChanged("PrimarySubject")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property JointSubject() As IdentificationType
            Get
                Return Me.jointSubjectField
            End Get
            Set
                Me.jointSubjectField = Value
                ' The joint subject raises its own notification name, so a listener can tell a
                ' change to it apart from a change to the primary subject.
                Me.RaisePropertyChanged("JointSubject")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryLenderInsuranceVerification
        Implements System.ComponentModel.INotifyPropertyChanged

        Private searchByField As LenderInsuranceVerificationSearchBy

        ''' <summary>
        ''' Because XmlElementAttribute is applied to an array, the items are written as repeated
        ''' Parameter elements directly under the inquiry, with no wrapper element. A Nothing or
        ''' empty array writes no Parameter elements.
        ''' </summary>
        Private parameterField() As ParameterType

        Private optionIdField As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property SearchBy() As LenderInsuranceVerificationSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = Value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Parameter", Order:=1)>
        Public Property Parameter() As ParameterType()
            Get
                Return Me.parameterField
            End Get
            Set
                ' The array reference is stored exactly as given. Editing its elements later
                ' raises no event, so assign a new array when listeners must be told about the
                ' change.
                Me.parameterField = Value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = Value
                ' OptionId comes last here (Order 2), after SearchBy and the Parameter elements.
                ' Its position therefore differs from the NCF inquiry, where it follows SearchBy
                ' directly.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class LenderInsuranceVerificationSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The items are written inside a Subjects wrapper element, one Subject element per item.
        ''' Because IsNullable is False, Nothing entries are skipped rather than written as nil
        ''' elements. For example, an array of three items with one Nothing produces two Subject
        ''' elements.
        ''' </summary>
        Private subjectsField() As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
            System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = Value
                ' The event is raised for the whole array. Callers that replace a single element
                ' in place do not trigger a notification.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryClueCommercial
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An enum field, so an unset value is the enum's zero member rather than Nothing. No
        ''' member of this class marks it as absent, so a value is always written.
        ''' </summary>
        Private typeOfSearchField As ClueCommTypeofSearchEnum

        ''' <summary>
        ''' Each enum value becomes a LineOfBusiness element inside a LinesOfBusiness wrapper, in
        ''' array order. An enum value with no matching XML name makes serialization fail.
        ''' </summary>
        Private linesOfBusinessField() As InsClueCommLOBTypeEnum

        ''' <summary>
        ''' A value type, so it can never be Nothing. An unset field holds Date's default value
        ''' rather than signalling that no date was given.
        ''' </summary>
        Private policyEffectiveDateField As [Date]

        ''' <summary>
        ''' Carrier names are held as plain strings. Each one is written as a PriorInsuranceCarrier
        ''' element inside a PriorInsuranceCarriers wrapper.
        ''' </summary>
        Private priorInsuranceCarriersField() As String

        ''' <summary>
        ''' Holds the search criteria for this inquiry, which group subjects, businesses, addresses
        ''' and policies.
        ''' </summary>
        Private searchByField As ClueCommercialSearchBy

        Private optionIdField As IdentificationType

        ''' <remarks/>
        Public Property TypeOfSearch() As ClueCommTypeofSearchEnum
            Get
                Return Me.typeOfSearchField
            End Get
            Set
                Me.typeOfSearchField = Value
                Me.RaisePropertyChanged("TypeOfSearch")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("LineOfBusiness", IsNullable:=False)>
        Public Property LinesOfBusiness() As InsClueCommLOBTypeEnum()
            Get
                Return Me.linesOfBusinessField
            End Get
            Set
                Me.linesOfBusinessField = Value
                Me.RaisePropertyChanged("LinesOfBusiness")
            End Set
        End Property

        ''' <remarks/>
        Public Property PolicyEffectiveDate() As [Date]
            Get
                Return Me.policyEffectiveDateField
            End Get
            Set
                Me.policyEffectiveDateField = Value
                ' As with every setter, the field is assigned before notification. Setting the
                ' same date twice still raises two events.
                Me.RaisePropertyChanged("PolicyEffectiveDate")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("PriorInsuranceCarrier", IsNullable:=False)>
        Public Property PriorInsuranceCarriers() As String()
            Get
                Return Me.priorInsuranceCarriersField
            End Get
            Set
                Me.priorInsuranceCarriersField = Value
                Me.RaisePropertyChanged("PriorInsuranceCarriers")
            End Set
        End Property

        ''' <remarks/>
        Public Property SearchBy() As ClueCommercialSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = Value
                ' Replacing the search block raises one event here. Edits to the block's own lists
                ' are announced by ClueCommercialSearchBy, not by this class.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = Value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ClueCommercialSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Subjects, Businesses and Policies all reuse IdentificationType and are told apart only
        ''' by their wrapper and item element names. Assigning one array to the wrong property
        ''' therefore changes what is sent without any compile-time error.
        ''' </summary>
        Private subjectsField() As IdentificationType

        Private businessesField() As IdentificationType

        ''' <summary>
        ''' The only member of this class that is not an array. It is a nested block that groups
        ''' three address lists under a single Addresses element.
        ''' </summary>
        Private addressesField As ClueCommercialSearchByAddresses

        ''' <summary>
        ''' Each entry is written as a Policy element inside a Policies wrapper. A Nothing array
        ''' omits the wrapper entirely.
        ''' </summary>
        Private policiesField() As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = Value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Business", IsNullable:=False)>
        Public Property Businesses() As IdentificationType()
            Get
                Return Me.businessesField
            End Get
            Set
                Me.businessesField = Value
                ' Notifications carry the property name, so a listener watching Businesses ignores
                ' changes to Subjects and Policies even though all three hold the same type.
                Me.RaisePropertyChanged("Businesses")
            End Set
        End Property

        ''' <remarks/>
        Public Property Addresses() As ClueCommercialSearchByAddresses
            Get
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = Value
                Me.RaisePropertyChanged("Addresses")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=False)>
        Public Property Policies() As IdentificationType()
            Get
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = Value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class ClueCommercialSearchByAddresses
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All three address lists use the item name Address. Only the wrapper element
        ''' (PrimaryAddresses, FormerAddresses or MailingAddresses) tells a reader which list an
        ''' address belongs to.
        ''' </summary>
        Private primaryAddressesField() As IdentificationType

        ''' <summary>
        ''' Written after PrimaryAddresses because XmlSerializer emits members in declaration order
        ''' when no Order is given.
        ''' </summary>
        Private formerAddressesField() As IdentificationType

        ''' <summary>
        ''' Serialized last of the three. An empty array writes an empty MailingAddresses wrapper,
        ''' whereas Nothing writes no wrapper.
        ''' </summary>
        Private mailingAddressesField() As IdentificationType

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=False)>
        Public Property PrimaryAddresses() As IdentificationType()
            Get
                Return Me.primaryAddressesField
            End Get
            Set
                Me.primaryAddressesField = Value
                Me.RaisePropertyChanged("PrimaryAddresses")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=False)>
        Public Property FormerAddresses() As IdentificationType()
            Get
                Return Me.formerAddressesField
            End Get
            Set
                Me.formerAddressesField = Value
                Me.RaisePropertyChanged("FormerAddresses")
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=False)>
        Public Property MailingAddresses() As IdentificationType()
            Get
                Return Me.mailingAddressesField
            End Get
            Set
                Me.mailingAddressesField = Value
                ' Like the other setters, this one keeps the caller's array reference. Later edits
                ' to its items go unannounced.
                Me.RaisePropertyChanged("MailingAddresses")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        System.Diagnostics.DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class InquiryInstantID
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the criteria block of the InstantID inquiry. Its InstantIDSearchBy type carries
        ''' the actual identifying fields.
        ''' </summary>
        Private searchByField As InstantIDSearchBy

        ''' <summary>
        ''' Shares the IdentificationType shape with the other inquiries' OptionId, so the same
        ''' option object can be built the same way for each inquiry type.
        ''' </summary>
        Private optionIdField As IdentificationType

        ''' <remarks/>
        Public Property SearchBy() As InstantIDSearchBy
            Get
                Return Me.searchByField
            End Get
            Set
                Me.searchByField = Value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <remarks/>
        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set
                Me.optionIdField = Value
                ' Assigning Nothing raises the event as well, and the OptionId element then
                ' disappears from the next serialized request.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        ''' <remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Every class here raises PropertyChanged through its own copy of this helper. Because
            ' the helper is Protected, a derived class can reuse it to announce its own
            ' properties.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
