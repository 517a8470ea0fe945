' Defines XmlSerializer data classes in the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1
' namespace for mortgage and address results. ResultMortgage and ResultAddress carry result
' records, ClaimAddressType carries a claim address with match flags, and
' MortgageFieldStatusIndicator and FsiAddressAttributes hold status values for individual fields.
' All behaviour runs through property accessors: each setter stores the value in its private
' backing field and then calls its class's own RaisePropertyChanged, so every assignment notifies
' listeners, even one that repeats the old value. Most enum-valued members are paired with a
' Boolean Specified flag that XmlSerializer reads when writing and sets when reading, so callers
' must set both. Parent records hold the status objects by reference, and the serializer nests
' them as child elements.
Option Strict On
Option Explicit On


Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Holds one mortgage record as plain text values plus a nested MortgageFieldStatusIndicator.
    ''' The XmlType attribute places its elements in the ruleplan namespace, so incoming XML must
    ''' use that exact namespace string to bind to these properties. DebuggerStepThrough makes the
    ''' debugger step over every accessor below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.xml.serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Serializable()>  _
    Public Class ResultMortgage
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every mortgage value here, including the amount and the rate, is kept as the raw string
        ''' read from the XML. No numeric parsing or validation happens in this class, so code that
        ''' compares or adds these values must parse them itself and handle empty or malformed text.
        ''' </summary>
        Private numberField As String
        
        Private classificationField As String
        
        Private companyField As String
        
        ''' <summary>
        ''' Stays Nothing when no Borrowers element was read and nothing was assigned, so readers
        ''' must check for Nothing before iterating.
        ''' </summary>
        Private borrowersField() As String
        
        Private mortgageTypeField As String
        
        Private loanAmountField As String
        
        Private loanTypeField As String
        
        Private interestRateField As String
        
        Private interestRateTypeField As String
        
        ''' <summary>
        ''' Text, like its namesake in ResultAddress. Nothing in these classes links the two values,
        ''' so any grouping of mortgages with addresses is left to the caller.
        ''' </summary>
        Private groupSequenceNumberField As String
        
        ''' <summary>
        ''' Not created automatically. It is Nothing on a new instance and is left out of the output
        ''' until it is assigned.
        ''' </summary>
        Private fieldStatusIndField As MortgageFieldStatusIndicator
        
        ''' <summary>
        ''' Each class declares its own event, so handlers attached to a ResultMortgage do not hear
        ''' changes made inside its FieldStatusInd object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                ' The value is stored before the notification is raised, so a PropertyChanged
                ' handler that reads Number sees the new value. Every setter in this file uses the
                ' same store-then-raise order.
                Me.numberField = Value
                ' The property name is passed as a literal string. If the property is renamed and
                ' this text is not updated, bound listeners keep watching a name that never fires.
                RaisePropertyChanged("Number")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = Value
                RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = Value
                RaisePropertyChanged("Company")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlArrayItemAttribute("Borrower", IsNullable:=false)>  _
        Public Property Borrowers() As String()
            Get
                ' Returns the stored array itself, not a copy, so editing its elements from
                ' outside changes this record without raising PropertyChanged. The XmlArrayItem
                ' attribute writes each entry as a Borrower child inside one Borrowers wrapper,
                ' and IsNullable false means items are not written with xsi:nil.
                Return Me.borrowersField
            End Get
            Set
                ' Replacing the array raises one notification for the whole list. Assigning
                ' Nothing clears the list.
                Me.borrowersField = Value
                RaisePropertyChanged("Borrowers")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MortgageType() As String
            Get
                Return Me.mortgageTypeField
            End Get
            Set
                Me.mortgageTypeField = Value
                RaisePropertyChanged("MortgageType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LoanAmount() As String
            Get
                Return Me.loanAmountField
            End Get
            Set
                ' Any text is accepted, including an empty string or a value such as "250,000.00".
                ' No format is enforced here.
                Me.loanAmountField = Value
                RaisePropertyChanged("LoanAmount")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LoanType() As String
            Get
                Return Me.loanTypeField
            End Get
            Set
                Me.loanTypeField = Value
                RaisePropertyChanged("LoanType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property InterestRate() As String
            Get
                Return Me.interestRateField
            End Get
            Set
                ' A rate such as "4.5" is stored as text and is not converted, so culture-aware
                ' parsing is left to the caller.
                Me.interestRateField = Value
                RaisePropertyChanged("InterestRate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property InterestRateType() As String
            Get
                Return Me.interestRateTypeField
            End Get
            Set
                Me.interestRateTypeField = Value
                RaisePropertyChanged("InterestRateType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = Value
                RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusInd() As MortgageFieldStatusIndicator
            Get
                ' Can return Nothing, so callers that read MortgageLoadNumber or
                ' MortgageCompanyName through it must check it first.
                Return Me.fieldStatusIndField
            End Get
            Set
                ' Replacing the reference raises a single notification. The old indicator keeps
                ' any handlers that were attached to it.
                Me.fieldStatusIndField = Value
                RaisePropertyChanged("FieldStatusInd")
            End Set
        End Property
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on each call and raises the event on the calling
        ''' thread. RaiseEvent does nothing when no handler is attached, so setters on unbound
        ''' instances cost little. The method is Protected, so a subclass can report changes to
        ''' properties it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds status values for two mortgage fields. Each is an FsiTypeEnum with a companion
    ''' Specified flag, and ResultMortgage reaches this object through FieldStatusInd.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.xml.serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Serializable()>  _
    Public Class MortgageFieldStatusIndicator
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An enum field is never Nothing. On a new instance it holds the enum's zero value, which
        ''' looks the same as a received value unless the Specified flag is checked.
        ''' </summary>
        Private mortgageLoadNumberField As FsiTypeEnum
        
        ''' <summary>
        ''' XmlSerializer writes MortgageLoadNumber only when this flag is True, and sets it to True
        ''' when that element is read. This makes the flag the sign that the value came from the XML
        ''' rather than from the default.
        ''' </summary>
        Private mortgageLoadNumberFieldSpecified As Boolean
        
        Private mortgageCompanyNameField As FsiTypeEnum
        
        Private mortgageCompanyNameFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Public Property MortgageLoadNumber() As FsiTypeEnum
            Get
                Return Me.mortgageLoadNumberField
            End Get
            Set
                ' Setting the value does not set MortgageLoadNumberSpecified. For example, set
                ' MortgageLoadNumber and then set MortgageLoadNumberSpecified = True, or the value
                ' is dropped when the object is serialized. Each of the two assignments raises its
                ' own notification.
                Me.mortgageLoadNumberField = Value
                RaisePropertyChanged("MortgageLoadNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property MortgageLoadNumberSpecified() As Boolean
            Get
                ' The XmlIgnore attribute keeps this flag out of the XML itself. It serves only
                ' the serializer's Specified naming convention.
                Return Me.mortgageLoadNumberFieldSpecified
            End Get
            Set
                Me.mortgageLoadNumberFieldSpecified = Value
                RaisePropertyChanged("MortgageLoadNumberSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MortgageCompanyName() As FsiTypeEnum
            Get
                Return Me.mortgageCompanyNameField
            End Get
            Set
                ' Follows the same pairing rule as MortgageLoadNumber: this value is not written
                ' unless MortgageCompanyNameSpecified is also True.
                Me.mortgageCompanyNameField = Value
                RaisePropertyChanged("MortgageCompanyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property MortgageCompanyNameSpecified() As Boolean
            Get
                Return Me.mortgageCompanyNameFieldSpecified
            End Get
            Set
                Me.mortgageCompanyNameFieldSpecified = Value
                RaisePropertyChanged("MortgageCompanyNameSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class has its own copy of this helper, so a handler must subscribe on every nested
        ''' instance whose changes it needs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes a claim address with two match indicators, per-field status attributes, a history
    ''' value and an address type. Unlike the other classes here, every serialized member carries an
    ''' explicit element Order from 0 to 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.xml.serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Serializable()>  _
    Public Class ClaimAddressType
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested address object, Nothing until it is set. Order 0 makes it the first child element
        ''' written.
        ''' </summary>
        Private claimAddressField As AddressType
        
        ''' <summary>
        ''' ClaimMatchIndicator and SearchMatchIndicator use the same SearchMatchIndicatorEnum but
        ''' have separate Specified flags, so either one can be present without the other.
        ''' </summary>
        Private claimMatchIndicatorField As SearchMatchIndicatorEnum
        
        Private claimMatchIndicatorFieldSpecified As Boolean
        
        Private searchMatchIndicatorField As SearchMatchIndicatorEnum
        
        Private searchMatchIndicatorFieldSpecified As Boolean
        
        Private fsiAttributesField As FsiAddressAttributes
        
        Private historyField As HistoryTypeEnum
        
        Private historyFieldSpecified As Boolean
        
        Private typeField As AddressTypeEnum
        
        Private typeFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ClaimAddress() As AddressType
            Get
                ' Once any member of a class uses Order, XmlSerializer requires every serialized
                ' member of that class to use it. Adding a property here without an XmlElement
                ' Order makes the serializer throw InvalidOperationException when it builds the
                ' mapping for this type.
                Return Me.claimAddressField
            End Get
            Set
                Me.claimAddressField = Value
                RaisePropertyChanged("ClaimAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ClaimMatchIndicator() As SearchMatchIndicatorEnum
            Get
                Return Me.claimMatchIndicatorField
            End Get
            Set
                ' Assigning here leaves ClaimMatchIndicatorSpecified unchanged. Set it to True as
                ' well, or the element at Order 1 is not written.
                Me.claimMatchIndicatorField = Value
                RaisePropertyChanged("ClaimMatchIndicator")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property ClaimMatchIndicatorSpecified() As Boolean
            Get
                ' False on a new instance, so an unset indicator is left out and no empty element
                ' is written between ClaimAddress and SearchMatchIndicator.
                Return Me.claimMatchIndicatorFieldSpecified
            End Get
            Set
                Me.claimMatchIndicatorFieldSpecified = Value
                RaisePropertyChanged("ClaimMatchIndicatorSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=2)>  _
        Public Property SearchMatchIndicator() As SearchMatchIndicatorEnum
            Get
                Return Me.searchMatchIndicatorField
            End Get
            Set
                Me.searchMatchIndicatorField = Value
                RaisePropertyChanged("SearchMatchIndicator")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property SearchMatchIndicatorSpecified() As Boolean
            Get
                Return Me.searchMatchIndicatorFieldSpecified
            End Get
            Set
                Me.searchMatchIndicatorFieldSpecified = Value
                RaisePropertyChanged("SearchMatchIndicatorSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FsiAttributes() As FsiAddressAttributes
            Get
                ' Returns the nested FsiAddressAttributes by reference, or Nothing when none was
                ' read. That object's own twelve Specified flags decide which of its child
                ' elements appear.
                Return Me.fsiAttributesField
            End Get
            Set
                Me.fsiAttributesField = Value
                RaisePropertyChanged("FsiAttributes")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=4)>  _
        Public Property History() As HistoryTypeEnum
            Get
                Return Me.historyField
            End Get
            Set
                ' As with the match indicators, HistorySpecified must be set to True separately
                ' for History to be written at Order 4.
                Me.historyField = Value
                RaisePropertyChanged("History")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property HistorySpecified() As Boolean
            Get
                Return Me.historyFieldSpecified
            End Get
            Set
                Me.historyFieldSpecified = Value
                RaisePropertyChanged("HistorySpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Type() As AddressTypeEnum
            Get
                ' Returns the stored enum value even when TypeSpecified is False, so callers
                ' should check TypeSpecified before relying on it.
                Return Me.typeField
            End Get
            Set
                Me.typeField = Value
                RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                Me.typeFieldSpecified = Value
                RaisePropertyChanged("TypeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same helper as in the other classes. Notifications from the nested FsiAttributes object
        ''' are not forwarded through this one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a status value for each address component, from house number through province. Each of
    ''' the twelve FsiTypeEnum fields has its own Specified flag, so any subset of them can be
    ''' present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.xml.serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Serializable()>  _
    Public Class FsiAddressAttributes
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every pair below follows one rule: the enum holds the status and the Boolean next to it
        ''' decides whether the serializer writes it. Reading XML sets the flag only for elements
        ''' that were present.
        ''' </summary>
        Private fsiHouseField As FsiTypeEnum
        
        Private fsiHouseFieldSpecified As Boolean
        
        Private fsiStreet1Field As FsiTypeEnum
        
        Private fsiStreet1FieldSpecified As Boolean
        
        Private fsiStreet2Field As FsiTypeEnum
        
        Private fsiStreet2FieldSpecified As Boolean
        
        Private fsiApartmentField As FsiTypeEnum
        
        Private fsiApartmentFieldSpecified As Boolean
        
        Private fsiUnitField As FsiTypeEnum
        
        Private fsiUnitFieldSpecified As Boolean
        
        Private fsiCityField As FsiTypeEnum
        
        Private fsiCityFieldSpecified As Boolean
        
        Private fsiStateField As FsiTypeEnum
        
        Private fsiStateFieldSpecified As Boolean
        
        Private fsiPostalCodeField As FsiTypeEnum
        
        Private fsiPostalCodeFieldSpecified As Boolean
        
        ''' <summary>
        ''' FsiZip4 and FsiPostalCode are independent pairs. Setting one does not set or require the
        ''' other.
        ''' </summary>
        Private fsiZip4Field As FsiTypeEnum
        
        Private fsiZip4FieldSpecified As Boolean
        
        Private fsiCountyField As FsiTypeEnum
        
        Private fsiCountyFieldSpecified As Boolean
        
        ''' <summary>
        ''' Country and Province are independent like the other pairs, and nothing here ties a
        ''' Province status to a Country status.
        ''' </summary>
        Private fsiCountryField As FsiTypeEnum
        
        Private fsiCountryFieldSpecified As Boolean
        
        Private fsiProvinceField As FsiTypeEnum
        
        Private fsiProvinceFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Public Property FsiHouse() As FsiTypeEnum
            Get
                Return Me.fsiHouseField
            End Get
            Set
                ' Every setter in this class raises exactly one notification, so setting a value
                ' and its Specified flag together raises two.
                Me.fsiHouseField = Value
                RaisePropertyChanged("FsiHouse")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiHouseSpecified() As Boolean
            Get
                ' Defaults to False. On a new instance none of the twelve statuses is written, so
                ' an assigned but untouched FsiAddressAttributes serializes as an element with no
                ' children.
                Return Me.fsiHouseFieldSpecified
            End Get
            Set
                Me.fsiHouseFieldSpecified = Value
                RaisePropertyChanged("FsiHouseSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiStreet1() As FsiTypeEnum
            Get
                Return Me.fsiStreet1Field
            End Get
            Set
                Me.fsiStreet1Field = Value
                RaisePropertyChanged("FsiStreet1")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiStreet1Specified() As Boolean
            Get
                Return Me.fsiStreet1FieldSpecified
            End Get
            Set
                Me.fsiStreet1FieldSpecified = Value
                RaisePropertyChanged("FsiStreet1Specified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiStreet2() As FsiTypeEnum
            Get
                Return Me.fsiStreet2Field
            End Get
            Set
                Me.fsiStreet2Field = Value
                RaisePropertyChanged("FsiStreet2")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiStreet2Specified() As Boolean
            Get
                Return Me.fsiStreet2FieldSpecified
            End Get
            Set
                Me.fsiStreet2FieldSpecified = Value
                RaisePropertyChanged("FsiStreet2Specified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiApartment() As FsiTypeEnum
            Get
                Return Me.fsiApartmentField
            End Get
            Set
                Me.fsiApartmentField = Value
                RaisePropertyChanged("FsiApartment")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiApartmentSpecified() As Boolean
            Get
                Return Me.fsiApartmentFieldSpecified
            End Get
            Set
                Me.fsiApartmentFieldSpecified = Value
                RaisePropertyChanged("FsiApartmentSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiUnit() As FsiTypeEnum
            Get
                Return Me.fsiUnitField
            End Get
            Set
                Me.fsiUnitField = Value
                RaisePropertyChanged("FsiUnit")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiUnitSpecified() As Boolean
            Get
                Return Me.fsiUnitFieldSpecified
            End Get
            Set
                Me.fsiUnitFieldSpecified = Value
                RaisePropertyChanged("FsiUnitSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiCity() As FsiTypeEnum
            Get
                Return Me.fsiCityField
            End Get
            Set
                Me.fsiCityField = Value
                RaisePropertyChanged("FsiCity")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiCitySpecified() As Boolean
            Get
                Return Me.fsiCityFieldSpecified
            End Get
            Set
                Me.fsiCityFieldSpecified = Value
                RaisePropertyChanged("FsiCitySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiState() As FsiTypeEnum
            Get
                Return Me.fsiStateField
            End Get
            Set
                Me.fsiStateField = Value
                RaisePropertyChanged("FsiState")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiStateSpecified() As Boolean
            Get
                Return Me.fsiStateFieldSpecified
            End Get
            Set
                Me.fsiStateFieldSpecified = Value
                RaisePropertyChanged("FsiStateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiPostalCode() As FsiTypeEnum
            Get
                Return Me.fsiPostalCodeField
            End Get
            Set
                Me.fsiPostalCodeField = Value
                RaisePropertyChanged("FsiPostalCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiPostalCodeSpecified() As Boolean
            Get
                Return Me.fsiPostalCodeFieldSpecified
            End Get
            Set
                Me.fsiPostalCodeFieldSpecified = Value
                RaisePropertyChanged("FsiPostalCodeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiZip4() As FsiTypeEnum
            Get
                Return Me.fsiZip4Field
            End Get
            Set
                Me.fsiZip4Field = Value
                RaisePropertyChanged("FsiZip4")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiZip4Specified() As Boolean
            Get
                Return Me.fsiZip4FieldSpecified
            End Get
            Set
                Me.fsiZip4FieldSpecified = Value
                RaisePropertyChanged("FsiZip4Specified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiCounty() As FsiTypeEnum
            Get
                Return Me.fsiCountyField
            End Get
            Set
                Me.fsiCountyField = Value
                RaisePropertyChanged("FsiCounty")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiCountySpecified() As Boolean
            Get
                Return Me.fsiCountyFieldSpecified
            End Get
            Set
                Me.fsiCountyFieldSpecified = Value
                RaisePropertyChanged("FsiCountySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiCountry() As FsiTypeEnum
            Get
                Return Me.fsiCountryField
            End Get
            Set
                Me.fsiCountryField = Value
                RaisePropertyChanged("FsiCountry")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiCountrySpecified() As Boolean
            Get
                Return Me.fsiCountryFieldSpecified
            End Get
            Set
                Me.fsiCountryFieldSpecified = Value
                RaisePropertyChanged("FsiCountrySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FsiProvince() As FsiTypeEnum
            Get
                Return Me.fsiProvinceField
            End Get
            Set
                Me.fsiProvinceField = Value
                RaisePropertyChanged("FsiProvince")
            End Set
        End Property
        
        '''<remarks/>
        <System.xml.serialization.XmlIgnoreAttribute()>  _
        Public Property FsiProvinceSpecified() As Boolean
            Get
                Return Me.fsiProvinceFieldSpecified
            End Get
            Set
                Me.fsiProvinceFieldSpecified = Value
                RaisePropertyChanged("FsiProvinceSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event helper as the other classes, raised synchronously by each of the twenty-four
        ''' setters above.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one address result: the AddressType, a text group sequence number and an
    ''' AddressFieldStatusIndicator. None of its members uses a Specified flag or an explicit
    ''' element Order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.xml.serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Serializable()>  _
    Public Class ResultAddress
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until it is assigned, and left out of the output while Nothing.
        ''' </summary>
        Private addressField As AddressType
        
        ''' <summary>
        ''' Stored as text, so sorting by it as a string puts "10" before "2". Parse it before any
        ''' numeric comparison or grouping.
        ''' </summary>
        Private groupSequenceNumberField As String
        
        ''' <summary>
        ''' The property is named FieldStatusIndicator here but FieldStatusInd in ResultMortgage.
        ''' Because element names come from property names, the XML element names differ between the
        ''' two record types even though both carry a status object.
        ''' </summary>
        Private fieldStatusIndicatorField As AddressFieldStatusIndicator
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = Value
                RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = Value
                RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusIndicator() As AddressFieldStatusIndicator
            Get
                ' May return Nothing, so check it before reading its members.
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = Value
                RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after each of the three setters above. RaiseEvent does nothing when no handler is
        ''' attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
