' Defines XML-serializable data holders for person names, addresses, driver's licences, vehicles,
' policies, lien holders and a carrier-ID search response record, all mapped into one URN
' namespace through XmlType. Each class keeps private backing fields behind public properties
' whose setters store the value and then raise PropertyChanged with the property's own name, so
' bound views or change trackers see every assignment. XmlSerializer reads the XmlElement Order
' numbers to fix child element sequence, and it uses the XmlIgnore'd Specified flags to decide
' whether value-type members are written at all. The types nest by reference: the response record
' holds subjects and a CDISVehicle, the vehicle holds a CDISPolicy, and the lien holder holds a
' CDISAddress.
Option Explicit On
Option Strict Off

Imports System.Diagnostics.CodeAnalysis
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISNameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds one person name split into prefix, full, first, middle, last, suffix and maiden
        ''' parts, plus a name-type attribute. The string fields start as Nothing. XmlSerializer
        ''' omits a child element whose string is Nothing, but it writes an empty element for an
        ''' empty string, so "" and Nothing produce different XML.
        ''' </summary>
        Private prefixField As String

        Private fullField As String

        Private firstField As String

        Private middleField As String

        Private lastField As String

        Private suffixField As String

        Private maidenField As String

        ''' <summary>
        ''' typeField is an enum value type, so it can never be Nothing. Without typeFieldSpecified,
        ''' the serializer could not tell "never set" from the enum's default value.
        ''' </summary>
        Private typeField As NameTypeEnum

        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' Order numbers 0 to 6 fix the child sequence as Prefix, Full, First, Middle, Last,
        ''' Suffix, Maiden. Once one element member of a class carries an Order, XmlSerializer
        ''' requires every element member to carry one. A new element property here therefore needs
        ''' its own Order, or building the serializer throws.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Prefix() As String
            Get
                Return Me.prefixField
            End Get
            Set(ByVal value As String)
                Me.prefixField = value
                ' The event is raised after the field is assigned, so a handler that reads Prefix
                ' back sees the new value. It fires on every set, even when the new value equals
                ' the old one.
                Me.RaisePropertyChanged("Prefix")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property Full() As String
            Get
                Return Me.fullField
            End Get
            Set(ByVal value As String)
                Me.fullField = value
                Me.RaisePropertyChanged("Full")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property First() As String
            Get
                Return Me.firstField
            End Get
            Set(ByVal value As String)
                Me.firstField = value
                Me.RaisePropertyChanged("First")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property Middle() As String
            Get
                Return Me.middleField
            End Get
            Set(ByVal value As String)
                Me.middleField = value
                Me.RaisePropertyChanged("Middle")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Last() As String
            Get
                Return Me.lastField
            End Get
            Set(ByVal value As String)
                Me.lastField = value
                Me.RaisePropertyChanged("Last")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property Suffix() As String
            Get
                Return Me.suffixField
            End Get
            Set(ByVal value As String)
                Me.suffixField = value
                Me.RaisePropertyChanged("Suffix")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property Maiden() As String
            Get
                Return Me.maidenField
            End Get
            Set(ByVal value As String)
                Me.maidenField = value
                Me.RaisePropertyChanged("Maiden")
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute named type on the name element rather than as a child
        ''' element, which is why it carries no Order number. It is emitted only when typeSpecified
        ''' is True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property type() As NameTypeEnum
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As NameTypeEnum)
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs a member X with a Boolean XSpecified by name. On write, type is
        ''' emitted only when this flag is True. On read, the serializer sets the flag to True when
        ''' the attribute is present. Assigning type alone leaves the flag False, so the output has
        ''' no type attribute until typeSpecified is also set to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("typeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when there are no subscribers, so
        ''' RaisePropertyChanged needs no null check before raising.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter calls this with its property name written as a literal string. Renaming a
        ''' property therefore means updating that literal too, or listeners keep receiving the old
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a postal address as a nested AddressType followed by flat street, apartment, unit,
        ''' city, state, postal code, ZIP+4, county, country, census tract and province strings,
        ''' then an address type. The elements are ordered 0 to 14 in that sequence.
        ''' </summary>
        Private addressField As AddressType

        Private unitNumberField As String

        Private streetAddress1Field As String

        Private streetAddress2Field As String

        Private apartmentField As String

        Private unitField As String

        Private cityField As String

        Private stateField As String

        ''' <summary>
        ''' Postal codes are kept as text, so a value like "01234" keeps its leading zero, which an
        ''' integer field would drop.
        ''' </summary>
        Private postalcodeField As String

        Private zip4Field As String

        Private countyField As String

        Private countryField As String

        Private censustractField As String

        Private provinceField As String

        ''' <summary>
        ''' Unlike the name type in CDISNameType, this enum has no Specified companion. Type is
        ''' therefore written on every serialization, and when never set it goes out as the enum's
        ''' default value.
        ''' </summary>
        Private typeField As AddressTypeEnum

        ''' <summary>
        ''' A nested complex element at Order 0. When Address is Nothing, the serializer omits the
        ''' element entirely, since the member is not marked nullable.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As AddressType)
                Me.addressField = value
                ' This fires when the reference is replaced. Later edits inside the assigned
                ' AddressType do not reach this class's PropertyChanged, because nothing here
                ' subscribes to the nested object.
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Apartment() As String
            Get
                Return Me.apartmentField
            End Get
            Set(ByVal value As String)
                Me.apartmentField = value
                Me.RaisePropertyChanged("Apartment")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property Unit() As String
            Get
                Return Me.unitField
            End Get
            Set(ByVal value As String)
                Me.unitField = value
                Me.RaisePropertyChanged("Unit")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property Postalcode() As String
            Get
                Return Me.postalcodeField
            End Get
            Set(ByVal value As String)
                Me.postalcodeField = value
                Me.RaisePropertyChanged("Postalcode")
            End Set
        End Property

        ''' <summary>
        ''' ZIP+4 travels as a separate element right after Postalcode. For example, "12345" and
        ''' "6789" are written as two consecutive elements, not as one hyphenated string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set(ByVal value As String)
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property Censustract() As String
            Get
                Return Me.censustractField
            End Get
            Set(ByVal value As String)
                Me.censustractField = value
                Me.RaisePropertyChanged("Censustract")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)> _
        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set(ByVal value As String)
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property

        ''' <summary>
        ''' Here Type is the last child element (Order 14), whereas CDISNameType writes its type as
        ''' an attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)> _
        Public Property Type() As AddressTypeEnum
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As AddressTypeEnum)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISDriversLicenseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a driver's licence record. None of its properties carry an XmlElement Order, so
        ''' the element sequence is left to the serializer's default member ordering rather than
        ''' fixed numbers. Adding Order to one property would require adding it to all of them.
        ''' </summary>
        Private historyField As DrivingLicenceHistoryTypeEnum

        ''' <summary>
        ''' The three value-type members, History, Type and DrivingExperienceLength, each have a
        ''' Specified flag. The string members, LicenseState, LicenseNumber and Status, need none,
        ''' because Nothing already means the element is absent.
        ''' </summary>
        Private historyFieldSpecified As Boolean

        Private typeField As DriversLicenseTypeEnum

        Private typeFieldSpecified As Boolean

        Private licenseStateField As String

        Private licenseNumberField As String

        Private drivingExperienceLengthField As Integer

        Private drivingExperienceLengthFieldSpecified As Boolean

        Private statusField As String

        Public Property History() As DrivingLicenceHistoryTypeEnum
            Get
                Return Me.historyField
            End Get
            Set(ByVal value As DrivingLicenceHistoryTypeEnum)
                Me.historyField = value
                Me.RaisePropertyChanged("History")
            End Set
        End Property

        ''' <summary>
        ''' If History is set but HistorySpecified stays False, no History element is written, and
        ''' the assigned value is silently left out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property HistorySpecified() As Boolean
            Get
                Return Me.historyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.historyFieldSpecified = value
                Me.RaisePropertyChanged("HistorySpecified")
            End Set
        End Property

        ''' <summary>
        ''' This Type has no XmlAttribute, so it serializes as a child element. The same property
        ''' name in CDISNameType serializes as an attribute.
        ''' </summary>
        Public Property Type() As DriversLicenseTypeEnum
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As DriversLicenseTypeEnum)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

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

        Public Property LicenseState() As String
            Get
                Return Me.licenseStateField
            End Get
            Set(ByVal value As String)
                Me.licenseStateField = value
                Me.RaisePropertyChanged("LicenseState")
            End Set
        End Property

        Public Property LicenseNumber() As String
            Get
                Return Me.licenseNumberField
            End Get
            Set(ByVal value As String)
                Me.licenseNumberField = value
                Me.RaisePropertyChanged("LicenseNumber")
            End Set
        End Property

        ''' <summary>
        ''' Integer defaults to 0, so the value alone cannot show whether a length was supplied. The
        ''' setter does not touch DrivingExperienceLengthSpecified; callers must set both.
        ''' </summary>
        Public Property DrivingExperienceLength() As Integer
            Get
                Return Me.drivingExperienceLengthField
            End Get
            Set(ByVal value As Integer)
                Me.drivingExperienceLengthField = value
                Me.RaisePropertyChanged("DrivingExperienceLength")
            End Set
        End Property

        ''' <summary>
        ''' With the value 0 and this flag True, an element containing 0 is written; with the flag
        ''' False, nothing is written. After deserialization, check this flag before treating a 0 as
        ''' a real value, because the serializer sets it True only when the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DrivingExperienceLengthSpecified() As Boolean
            Get
                Return Me.drivingExperienceLengthFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.drivingExperienceLengthFieldSpecified = value
                Me.RaisePropertyChanged("DrivingExperienceLengthSpecified")
            End Set
        End Property

        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISVehicle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a vehicle's identity (VIN, year, make, combined make-and-model, model), a second
        ''' set of Other identity fields, a carrier name, a nested policy and a disposition string.
        ''' Year is stored as text, so whatever string is supplied is passed through unchecked.
        ''' </summary>
        Private vinField As String

        Private yearField As String

        Private makeField As String

        Private makeAndModelField As String

        Private modelField As String

        Private otherVinField As String

        Private otherYearField As String

        Private otherMakeField As String

        Private otherModelField As String

        Private carrierField As String

        ''' <summary>
        ''' A reference to a CDISPolicy, serialized as a nested element at Order 10. It is omitted
        ''' when Nothing.
        ''' </summary>
        Private policyField As CDISPolicy

        Private dispositionField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Vin() As String
            Get
                Return Me.vinField
            End Get
            Set(ByVal value As String)
                Me.vinField = value
                Me.RaisePropertyChanged("Vin")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As String)
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set(ByVal value As String)
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property MakeAndModel() As String
            Get
                Return Me.makeAndModelField
            End Get
            Set(ByVal value As String)
                Me.makeAndModelField = value
                Me.RaisePropertyChanged("MakeAndModel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set(ByVal value As String)
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        ''' <summary>
        ''' The Other fields occupy Orders 5 to 8. They sit directly after the primary Model and
        ''' before Carrier, so they appear in the XML between those two elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property OtherVin() As String
            Get
                Return Me.otherVinField
            End Get
            Set(ByVal value As String)
                Me.otherVinField = value
                Me.RaisePropertyChanged("OtherVin")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property OtherYear() As String
            Get
                Return Me.otherYearField
            End Get
            Set(ByVal value As String)
                Me.otherYearField = value
                Me.RaisePropertyChanged("OtherYear")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property OtherMake() As String
            Get
                Return Me.otherMakeField
            End Get
            Set(ByVal value As String)
                Me.otherMakeField = value
                Me.RaisePropertyChanged("OtherMake")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property OtherModel() As String
            Get
                Return Me.otherModelField
            End Get
            Set(ByVal value As String)
                Me.otherModelField = value
                Me.RaisePropertyChanged("OtherModel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property Carrier() As String
            Get
                Return Me.carrierField
            End Get
            Set(ByVal value As String)
                Me.carrierField = value
                Me.RaisePropertyChanged("Carrier")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property Policy() As CDISPolicy
            Get
                Return Me.policyField
            End Get
            Set(ByVal value As CDISPolicy)
                ' Replacing the policy raises Policy here. Edits to the CDISPolicy's own
                ' properties raise only that object's PropertyChanged, not this vehicle's.
                Me.policyField = value
                Me.RaisePropertyChanged("Policy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property Disposition() As String
            Get
                Return Me.dispositionField
            End Get
            Set(ByVal value As String)
                Me.dispositionField = value
                Me.RaisePropertyChanged("Disposition")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISPolicy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a policy number with effective and expiration dates. Neither date has a Specified
        ''' flag, so both are always written. An unset Date holds its default, DateTime.MinValue,
        ''' and is serialized as that value in xs:dateTime form, because no DataType narrows it to a
        ''' date only.
        ''' </summary>
        Private policyNumberField As String

        Private effectiveDateField As Date

        Private expirationDateField As Date

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(ByVal value As String)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' The setters accept any pair of dates. Nothing here checks that EffectiveDate comes
        ''' before ExpirationDate.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property EffectiveDate() As Date
            Get
                Return Me.effectiveDateField
            End Get
            Set(ByVal value As Date)
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("EffectiveDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property ExpirationDate() As Date
            Get
                Return Me.expirationDateField
            End Get
            Set(ByVal value As Date)
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CarrierIdSearchRespDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One response record linking an incident to a driver, an owner, any number of passengers
        ''' and a vehicle. Driver, Owner and each passenger share the CDISSubject type, so they
        ''' serialize with the same element layout.
        ''' </summary>
        Private incidentField As EnhancedSearchIncidentType

        Private driverField As CDISSubject

        Private ownerField As CDISSubject

        ''' <summary>
        ''' This is a plain array, and only the setter raises PropertyChanged. Replacing a slot in
        ''' place, as in Passengers(0) = x, changes the data without notifying anyone; assign a new
        ''' array to get a notification.
        ''' </summary>
        Private passengersField() As CDISSubject

        Private vehicleField As CDISVehicle

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Incident() As EnhancedSearchIncidentType
            Get
                Return Me.incidentField
            End Get
            Set(ByVal value As EnhancedSearchIncidentType)
                Me.incidentField = value
                Me.RaisePropertyChanged("Incident")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property Driver() As CDISSubject
            Get
                Return Me.driverField
            End Get
            Set(ByVal value As CDISSubject)
                Me.driverField = value
                Me.RaisePropertyChanged("Driver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property Owner() As CDISSubject
            Get
                Return Me.ownerField
            End Get
            Set(ByVal value As CDISSubject)
                Me.ownerField = value
                Me.RaisePropertyChanged("Owner")
            End Set
        End Property

        ''' <summary>
        ''' Naming an XmlElement on an array property makes each passenger its own sibling
        ''' Passengers element, with no wrapping container. For example, two subjects produce two
        ''' consecutive Passengers elements between Owner and Vehicle. A Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Passengers", Order:=3)> _
        Public Property Passengers() As CDISSubject()
            Get
                Return Me.passengersField
            End Get
            Set(ByVal value As CDISSubject())
                Me.passengersField = value
                Me.RaisePropertyChanged("Passengers")
            End Set
        End Property

        ''' <summary>
        ''' Vehicle comes last, at Order 4, and carries its own nested CDISPolicy. One response
        ''' therefore serializes down to policy dates through this single property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Vehicle() As CDISVehicle
            Get
                Return Me.vehicleField
            End Get
            Set(ByVal value As CDISVehicle)
                Me.vehicleField = value
                Me.RaisePropertyChanged("Vehicle")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <SuppressMessage("Microsoft.Design", "CA1034")>
    <SuppressMessage("Microsoft.Performance", "CA1811")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISLienHolderType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Pairs a lien holder's name with a CDISAddress. The holder's address is written with
        ''' exactly the same child elements and ordering as any other CDISAddress.
        ''' </summary>
        Private lienHolderNameField As String

        Private lienHolderAddressField As CDISAddress

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property LienHolderName() As String
            Get
                Return Me.lienHolderNameField
            End Get
            Set(ByVal value As String)
                Me.lienHolderNameField = value
                Me.RaisePropertyChanged("LienHolderName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property LienHolderAddress() As CDISAddress
            Get
                Return Me.lienHolderAddressField
            End Get
            Set(ByVal value As CDISAddress)
                ' Only the reference is stored. If the same CDISAddress instance is assigned to
                ' two lien holders, an edit made through one is visible through the other.
                Me.lienHolderAddressField = value
                Me.RaisePropertyChanged("LienHolderAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


End Namespace
