' Defines XML-serializable data classes for an insurance-history result in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. InsuranceHistory nests a vehicle,
' repeated PolicyCoverageTypes groups (each holding repeated PolicyCoverage entries), repeated
' MortgageLoanInformation entries, a policy, an optional type and a PolicyAgent.
' PolicyHolderInformation and PolicyOwnerContact follow the same pattern alongside them. Every
' property keeps its value in a private field, and its setter then raises PropertyChanged with the
' property's own name. Optional enum members come with a companion ...Specified flag that
' XmlSerializer checks, so callers must set both the value and its flag for the value to appear in
' the XML.
Option Strict On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Holds a policy holder's subject and classification. Neither element has an Order value, so
    ''' the serializer follows declaration order. XmlSerializer rejects a class where only some
    ''' serialized members carry Order, so adding Order to one member here means adding it to both.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyHolderInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectField As ResultSubject

        ''' <summary>
        ''' An enum is a value type, so a new instance already holds the enum's zero value. That
        ''' value cannot be told apart from a deliberate choice, which is why the flag below exists.
        ''' </summary>
        Private classificationField As PolicyHolderClassificationEnum

        Private classificationFieldSpecified As Boolean

        Public Property Subject() As ResultSubject
            Get
                Return Me.subjectField
            End Get
            Set(ByVal value As ResultSubject)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Property Classification() As PolicyHolderClassificationEnum
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As PolicyHolderClassificationEnum)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. XmlSerializer instead honours the ...Specified
        ''' naming pattern: it writes Classification only when this flag is True, and sets the flag
        ''' to True when the element is read. Assigning Classification does not change this flag, so
        ''' setting only Classification produces XML without it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Each class here derives directly from Object. Each therefore declares its own event and
        ''' raiser pair rather than inheriting one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so the setters also work on
            ' unobserved instances. The event fires on every assignment, even when the new value
            ' equals the old one. The name passed in is a string literal that must be updated by
            ' hand if a property is renamed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a mortgage with the address it applies to. Order 0 and 1 make the serializer write
    ''' Mortgage before MortgageAddress. A member left as Nothing is omitted from the output rather
    ''' than written as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class MortgageLoanInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private mortgageField As ResultMortgage

        Private mortgageAddressField As ResultAddress

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Mortgage() As ResultMortgage
            Get
                Return Me.mortgageField
            End Get
            Set(ByVal value As ResultMortgage)
                Me.mortgageField = value
                Me.RaisePropertyChanged("Mortgage")
            End Set
        End Property

        ''' <summary>
        ''' Uses ResultAddress, the same type as PolicyOwnerContact.CurrentAddress, whereas
        ''' PolicyAgent.Address uses AddressType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property MortgageAddress() As ResultAddress
            Get
                Return Me.mortgageAddressField
            End Get
            Set(ByVal value As ResultAddress)
                Me.mortgageAddressField = value
                Me.RaisePropertyChanged("MortgageAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' All five members are Strings, including the three amounts, so values pass through as text
    ''' with no numeric parsing or formatting in this class. Code that calculates with the amounts
    ''' must convert them itself and must handle Nothing, empty or non-numeric text. No Order is
    ''' set, so declaration order applies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyCoverage
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policyCoverageTypeField As String

        Private policyCoverageNumberField As String

        Private policyCoverageAmountAField As String

        Private policyCoverageAmountBField As String

        Private policyCoverageAmountCField As String

        Public Property PolicyCoverageType() As String
            Get
                Return Me.policyCoverageTypeField
            End Get
            Set(ByVal value As String)
                Me.policyCoverageTypeField = value
                Me.RaisePropertyChanged("PolicyCoverageType")
            End Set
        End Property

        Public Property PolicyCoverageNumber() As String
            Get
                Return Me.policyCoverageNumberField
            End Get
            Set(ByVal value As String)
                Me.policyCoverageNumberField = value
                Me.RaisePropertyChanged("PolicyCoverageNumber")
            End Set
        End Property

        Public Property PolicyCoverageAmountA() As String
            Get
                Return Me.policyCoverageAmountAField
            End Get
            Set(ByVal value As String)
                Me.policyCoverageAmountAField = value
                Me.RaisePropertyChanged("PolicyCoverageAmountA")
            End Set
        End Property

        Public Property PolicyCoverageAmountB() As String
            Get
                Return Me.policyCoverageAmountBField
            End Get
            Set(ByVal value As String)
                Me.policyCoverageAmountBField = value
                Me.RaisePropertyChanged("PolicyCoverageAmountB")
            End Set
        End Property

        Public Property PolicyCoverageAmountC() As String
            Get
                Return Me.policyCoverageAmountCField
            End Get
            Set(ByVal value As String)
                Me.policyCoverageAmountCField = value
                Me.RaisePropertyChanged("PolicyCoverageAmountC")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups coverage entries under a sequence number, a business-use indicator and two
    ''' deductibles. The Order values 0 to 4 fix the element sequence, so a new element needs an
    ''' Order value of its own, and any inserted position shifts the numbers after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyCoverageTypes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as a String, so a sequence number with leading zeros keeps them; nothing here sorts
        ''' or compares groups by it.
        ''' </summary>
        Private groupSequenceNumberField As String

        Private businessUseIndicatorField As String

        Private deductible1Field As String

        Private deductible2Field As String

        Private policyCoveragesField() As PolicyCoverage

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set(ByVal value As String)
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property BusinessUseIndicator() As String
            Get
                Return Me.businessUseIndicatorField
            End Get
            Set(ByVal value As String)
                Me.businessUseIndicatorField = value
                Me.RaisePropertyChanged("BusinessUseIndicator")
            End Set
        End Property

        ''' <summary>
        ''' The XML schema type is declared as nonNegativeInteger, while the .NET property stays a
        ''' String. This class applies no range or format check, so a negative or non-digit value
        ''' set by a caller is held as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=2)> _
        Public Property Deductible1() As String
            Get
                Return Me.deductible1Field
            End Get
            Set(ByVal value As String)
                Me.deductible1Field = value
                Me.RaisePropertyChanged("Deductible1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=3)> _
        Public Property Deductible2() As String
            Get
                Return Me.deductible2Field
            End Get
            Set(ByVal value As String)
                Me.deductible2Field = value
                Me.RaisePropertyChanged("Deductible2")
            End Set
        End Property

        ''' <summary>
        ''' This array has a named XmlElement and no XmlArray attribute. Each coverage is therefore
        ''' written as its own PolicyCoverages element directly inside this group, with no wrapping
        ''' element. A Nothing array writes no PolicyCoverages elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PolicyCoverages", Order:=4)> _
        Public Property PolicyCoverages() As PolicyCoverage()
            Get
                Return Me.policyCoveragesField
            End Get
            Set(ByVal value() As PolicyCoverage)
                Me.policyCoveragesField = value
                Me.RaisePropertyChanged("PolicyCoverages")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' The root of the structure in this file. The Order values 0 to 5 serialize one vehicle, the
    ''' coverage-type groups, the mortgage entries, one policy, an optional type and an agent, in
    ''' that sequence. Reference members left as Nothing, including either array, are left out of
    ''' the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsuranceHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private resultVehicleField As ResultVehicle

        ''' <summary>
        ''' Flattened like PolicyCoverages: each group becomes a separate PolicyCoverageTypes
        ''' element at Order 1. For example, two groups produce two sibling elements between
        ''' ResultVehicle and MortgageLoanInformation.
        ''' </summary>
        Private policyCoverageTypesField() As PolicyCoverageTypes

        ''' <summary>
        ''' Also written as repeated sibling elements, at Order 2, with no container element.
        ''' Changes made inside the array are not reported through PropertyChanged.
        ''' </summary>
        Private mortgageLoanInformationField() As MortgageLoanInformation

        Private insurancePolicyField As ResultPolicy

        Private typeField As InsuranceHistoryType

        ''' <summary>
        ''' Paired with typeField in the same way as ClassificationSpecified: it decides whether
        ''' Type is written, and it is set when Type is read.
        ''' </summary>
        Private typeFieldSpecified As Boolean

        Private agentField As PolicyAgent

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ResultVehicle() As ResultVehicle
            Get
                Return Me.resultVehicleField
            End Get
            Set(ByVal value As ResultVehicle)
                Me.resultVehicleField = value
                Me.RaisePropertyChanged("ResultVehicle")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("PolicyCoverageTypes", Order:=1)> _
        Public Property PolicyCoverageTypes() As PolicyCoverageTypes()
            Get
                Return Me.policyCoverageTypesField
            End Get
            Set(ByVal value() As PolicyCoverageTypes)
                Me.policyCoverageTypesField = value
                Me.RaisePropertyChanged("PolicyCoverageTypes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("MortgageLoanInformation", Order:=2)> _
        Public Property MortgageLoanInformation() As MortgageLoanInformation()
            Get
                Return Me.mortgageLoanInformationField
            End Get
            Set(ByVal value() As MortgageLoanInformation)
                Me.mortgageLoanInformationField = value
                Me.RaisePropertyChanged("MortgageLoanInformation")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property InsurancePolicy() As ResultPolicy
            Get
                Return Me.insurancePolicyField
            End Get
            Set(ByVal value As ResultPolicy)
                Me.insurancePolicyField = value
                Me.RaisePropertyChanged("InsurancePolicy")
            End Set
        End Property

        ''' <summary>
        ''' Written at Order 4 only when TypeSpecified is True. If the element is absent on reading,
        ''' Type stays at its zero value and TypeSpecified stays False, so readers should check the
        ''' flag before trusting Type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Type() As InsuranceHistoryType
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As InsuranceHistoryType)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' Has no Order because XmlIgnore excludes it from serialization, so the rule that every
        ''' serialized member needs an Order does not apply to it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Agent comes last at Order 5, so any new element after it needs Order 6 or higher to keep
        ''' the existing sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property Agent() As PolicyAgent
            Get
                Return Me.agentField
            End Get
            Set(ByVal value As PolicyAgent)
                Me.agentField = value
                Me.RaisePropertyChanged("Agent")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds an agent's name, address and telephone. There are no Order values, so declaration
    ''' order applies, and a member left as Nothing is omitted when serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyAgent
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As Name

        Private addressField As AddressType

        Private telephoneField As ResultTelephone

        ''' <summary>
        ''' This property shares its name with its type, Name. XML element naming follows the
        ''' property name, not the type.
        ''' </summary>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Property Telephone() As ResultTelephone
            Get
                Return Me.telephoneField
            End Get
            Set(ByVal value As ResultTelephone)
                Me.telephoneField = value
                Me.RaisePropertyChanged("Telephone")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a policy owner's current address and telephone. It uses the same ResultTelephone type
    ''' as PolicyAgent.Telephone but a different address type from PolicyAgent. Like the other
    ''' classes, it uses no Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyOwnerContact
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private currentAddressField As ResultAddress

        Private telephoneField As ResultTelephone

        Public Property CurrentAddress() As ResultAddress
            Get
                Return Me.currentAddressField
            End Get
            Set(ByVal value As ResultAddress)
                Me.currentAddressField = value
                Me.RaisePropertyChanged("CurrentAddress")
            End Set
        End Property

        ''' <summary>
        ''' A separate field from PolicyAgent's telephone. Assigning the same ResultTelephone object
        ''' to both shares one instance between them, and neither owner is notified when that
        ''' object's contents change.
        ''' </summary>
        Public Property Telephone() As ResultTelephone
            Get
                Return Me.telephoneField
            End Get
            Set(ByVal value As ResultTelephone)
                Me.telephoneField = value
                Me.RaisePropertyChanged("Telephone")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
