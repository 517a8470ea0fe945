' Defines the data shapes that XmlSerializer reads and writes for claim-discovery results in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. AdditionalDevelopedDataType is the
' outer container: its ClaimsDiscovery list holds CDFClaimType records, and each record nests a
' CarrierPolicyType, an array of subjects and a single vehicle. CDFAddressType carries Indicator
' entries, and CDFVehicleType carries its own address and interested-party lists. Every property
' setter first stores the value and then raises PropertyChanged through its class's own
' RaisePropertyChanged, so handlers see the new value when notified. Value-type members that may
' be absent are paired with an XmlIgnore'd Specified flag, which callers must set along with the
' value.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskxmlServiceObjects


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' XmlTypeAttribute places this type's XML in the service namespace. DebuggerStepThrough makes
    ''' the debugger step over these accessors. Serializable lets runtime formatters copy instances,
    ''' in addition to XML serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CarrierPolicyType
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields stay Nothing until assigned. A string element left Nothing is omitted
        ''' from the output, while an empty string writes an empty element.
        ''' </summary>
        Private carrierNameField As String

        Private policyNumberField As String

        Private policyTypeField As String

        Private policyDescriptionField As String

        ''' <summary>
        ''' Order fixes the element sequence as CarrierName, PolicyNumber, PolicyType,
        ''' PolicyDescription. Once any element member of a class uses Order, XmlSerializer requires
        ''' Order on every element member of that class. A new element property added here therefore
        ''' needs Order 4 or later, or creating the serializer throws.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set(ByVal value As String)
                ' The field is assigned before the event fires, so a handler that reads
                ' CarrierName gets the new value. There is no equality check, so assigning the
                ' same value again still raises the event.
                Me.carrierNameField = value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(ByVal value As String)
                Me.policyNumberField = value
                ' This literal must match the property name exactly, because bindings compare
                ' PropertyChangedEventArgs.PropertyName against it. Renaming the property without
                ' also changing this string silently stops its notifications.
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property PolicyType() As String
            Get
                Return Me.policyTypeField
            End Get
            Set(ByVal value As String)
                Me.policyTypeField = value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property PolicyDescription() As String
            Get
                Return Me.policyDescriptionField
            End Get
            Set(ByVal value As String)
                Me.policyDescriptionField = value
                Me.RaisePropertyChanged("PolicyDescription")
            End Set
        End Property

        ''' <summary>
        ''' VB generates a hidden delegate field named PropertyChangedEvent for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local before the Nothing test. A handler removed on
            ' another thread between the test and the call therefore cannot turn the call into a
            ' null dereference.
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. An exception thrown by a
                ' handler propagates out of the setter after the field has already changed.
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CDFClaimType
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Date is a value type with no Specified companion, so DateOfLoss is always serialized. If
        ''' it is never set, it carries Date.MinValue rather than being left out.
        ''' </summary>
        Private dateOfLossField As Date

        Private cityOfIncidentField As String

        Private stateOfIncidentField As String

        Private developedSubjectField As String

        Private developedVehicleField As String

        Private carrierPolicyField As CarrierPolicyType

        ''' <summary>
        ''' The array is held by reference as assigned. Replacing the whole array through Subjects
        ''' raises PropertyChanged, but writing into one of its elements raises nothing.
        ''' </summary>
        Private subjectsField() As ClaimSubjectType

        Private vehicleField As ClaimVehicleType

        ''' <summary>
        ''' Order runs from 0 to 7 across all eight element members, giving the sequence DateOfLoss,
        ''' CityOfIncident, StateOfIncident, DevelopedSubject, DevelopedVehicle, CarrierPolicy,
        ''' Subjects, Vehicle. Any new element member must take Order 8 or later.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property DateOfLoss() As Date
            Get
                Return Me.dateOfLossField
            End Get
            Set(ByVal value As Date)
                Me.dateOfLossField = value
                Me.RaisePropertyChanged("DateOfLoss")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property CityOfIncident() As String
            Get
                Return Me.cityOfIncidentField
            End Get
            Set(ByVal value As String)
                Me.cityOfIncidentField = value
                Me.RaisePropertyChanged("CityOfIncident")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property StateOfIncident() As String
            Get
                Return Me.stateOfIncidentField
            End Get
            Set(ByVal value As String)
                Me.stateOfIncidentField = value
                Me.RaisePropertyChanged("StateOfIncident")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property DevelopedSubject() As String
            Get
                Return Me.developedSubjectField
            End Get
            Set(ByVal value As String)
                Me.developedSubjectField = value
                Me.RaisePropertyChanged("DevelopedSubject")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property DevelopedVehicle() As String
            Get
                Return Me.developedVehicleField
            End Get
            Set(ByVal value As String)
                Me.developedVehicleField = value
                Me.RaisePropertyChanged("DevelopedVehicle")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing CarrierPolicy is omitted from output. On read, a missing CarrierPolicy element
        ''' leaves this property Nothing, so callers must test it before dereferencing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property CarrierPolicy() As CarrierPolicyType
            Get
                Return Me.carrierPolicyField
            End Get
            Set(ByVal value As CarrierPolicyType)
                Me.carrierPolicyField = value
                Me.RaisePropertyChanged("CarrierPolicy")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray plus XmlArrayItem produce a Subjects wrapper element with one Subject child per
        ''' entry. Because IsNullable is False, Nothing entries are skipped instead of written as
        ''' nil elements. A Nothing array omits the wrapper, while an empty array writes an empty
        ''' Subjects wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6), System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As ClaimSubjectType()
            Get
                Return Me.subjectsField
            End Get
            Set(ByVal value As ClaimSubjectType())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <summary>
        ''' Vehicle is a single nested element rather than an array, and Order 7 makes it the last
        ''' child of the claim.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property Vehicle() As ClaimVehicleType
            Get
                Return Me.vehicleField
            End Get
            Set(ByVal value As ClaimVehicleType)
                Me.vehicleField = value
                Me.RaisePropertyChanged("Vehicle")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This type holds a single list member, the ClaimsDiscovery claims.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AdditionalDevelopedDataType
        Implements INotifyPropertyChanged

        Private claimsDiscoveryField() As CDFClaimType

        ''' <summary>
        ''' ClaimsDiscovery serializes as a wrapper holding one Claim element per CDFClaimType, and
        ''' Nothing entries are skipped. Because this member carries Order, any element member added
        ''' to the class later also needs an Order value above 0.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0), System.Xml.Serialization.XmlArrayItemAttribute("Claim", IsNullable:=False)>
        Public Property ClaimsDiscovery() As CDFClaimType()
            Get
                Return Me.claimsDiscoveryField
            End Get
            Set(ByVal value As CDFClaimType())
                Me.claimsDiscoveryField = value
                Me.RaisePropertyChanged("ClaimsDiscovery")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This class repeats the same copy-then-invoke pattern as the other classes, reading its
        ''' own PropertyChangedEvent field, so each instance notifies only its own subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' No member of this class sets Order. The element sequence is therefore not pinned, and
    ''' reordering or inserting properties can change the sequence the serializer writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CDFAddressType
        Implements INotifyPropertyChanged

        Private streetNumberField As String

        Private streetPreDirectionField As String

        Private streetNameField As String

        Private streetSuffixField As String

        Private streetPostDirectionField As String

        Private unitDesignationField As String

        Private unitNumberField As String

        Private streetAddress1Field As String

        Private streetAddress2Field As String

        Private cityField As String

        Private stateField As String

        Private zip5Field As String

        Private zip4Field As String

        Private countyField As String

        Private provinceField As String

        Private countryField As String

        Private postalCodeField As String

        Private stateCityZipField As String

        ''' <summary>
        ''' YearsAtAddress is written only when YearsAtAddressSpecified is True, and reading the
        ''' element sets that flag. For example, YearsAtAddress = 3 with the flag left False writes
        ''' no element, while setting both writes 3. Short caps the value at 32767.
        ''' </summary>
        Private yearsAtAddressField As Short

        Private yearsAtAddressFieldSpecified As Boolean

        Private monthsAtAddressField As Short

        Private monthsAtAddressFieldSpecified As Boolean

        Private dateFirstAtAddressField As Date

        Private dateLastAtAddressField As Date

        Private censusTractField As String

        Private classificationField As String

        Private indicatorsField() As Indicator

        Private idField As String

        ''' <summary>
        ''' Members without XmlElement serialize as elements named after the property, so renaming a
        ''' property here also renames its XML element.
        ''' </summary>
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set(ByVal value As String)
                Me.streetNumberField = value
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property

        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set(ByVal value As String)
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property

        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set(ByVal value As String)
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property

        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property

        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set(ByVal value As String)
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property

        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property

        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set(ByVal value As String)
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property

        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set(ByVal value As String)
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property

        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set(ByVal value As String)
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set(ByVal value As String)
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property

        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set(ByVal value As String)
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property

        Public Property YearsAtAddress() As Short
            Get
                Return Me.yearsAtAddressField
            End Get
            Set(ByVal value As Short)
                Me.yearsAtAddressField = value
                Me.RaisePropertyChanged("YearsAtAddress")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. The serializer pairs it with
        ''' YearsAtAddress only through the naming pattern of member name plus Specified, so
        ''' renaming either side breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearsAtAddressSpecified() As Boolean
            Get
                Return Me.yearsAtAddressFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.yearsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("YearsAtAddressSpecified")
            End Set
        End Property

        ''' <summary>
        ''' This uses the same pairing as YearsAtAddress. A value of 0 with MonthsAtAddressSpecified
        ''' False writes nothing, while 0 with the flag True writes an element holding 0, so a real
        ''' zero can be told apart from absence.
        ''' </summary>
        Public Property MonthsAtAddress() As Short
            Get
                Return Me.monthsAtAddressField
            End Get
            Set(ByVal value As Short)
                Me.monthsAtAddressField = value
                Me.RaisePropertyChanged("MonthsAtAddress")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MonthsAtAddressSpecified() As Boolean
            Get
                Return Me.monthsAtAddressFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.monthsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("MonthsAtAddressSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the year and month counts, DateFirstAtAddress and DateLastAtAddress have no
        ''' Specified flag. Both are always written, as Date.MinValue when never assigned.
        ''' </summary>
        Public Property DateFirstAtAddress() As Date
            Get
                Return Me.dateFirstAtAddressField
            End Get
            Set(ByVal value As Date)
                Me.dateFirstAtAddressField = value
                Me.RaisePropertyChanged("DateFirstAtAddress")
            End Set
        End Property

        Public Property DateLastAtAddress() As Date
            Get
                Return Me.dateLastAtAddressField
            End Get
            Set(ByVal value As Date)
                Me.dateLastAtAddressField = value
                Me.RaisePropertyChanged("DateLastAtAddress")
            End Set
        End Property

        Public Property CensusTract() As String
            Get
                Return Me.censusTractField
            End Get
            Set(ByVal value As String)
                Me.censusTractField = value
                Me.RaisePropertyChanged("CensusTract")
            End Set
        End Property

        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As String)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' XmlArrayItem names no element, so each entry is written under the Indicator type's
        ''' element name inside an Indicators wrapper. Nothing entries are skipped because
        ''' IsNullable is False.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property Indicators() As Indicator()
            Get
                Return Me.indicatorsField
            End Get
            Set(ByVal value As Indicator())
                Me.indicatorsField = value
                Me.RaisePropertyChanged("Indicators")
            End Set
        End Property

        ''' <summary>
        ''' Id is written as an attribute rather than an element, and a Nothing value leaves the
        ''' attribute out. DataType ID maps it to xs:ID, whose values must be XML names that are
        ''' distinct within one document.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Indicator
        Implements INotifyPropertyChanged

        Private typeField As String

        ''' <summary>
        ''' Index is a value type paired with indexFieldSpecified, so a default 0 and an absent
        ''' index stay distinguishable.
        ''' </summary>
        Private indexField As Integer

        Private indexFieldSpecified As Boolean

        Private descriptionField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' Index is written only when IndexSpecified is True, and Order 1 still places it between
        ''' Type and Description. For example, Type "X" with Index 5 and the flag False serializes
        ''' only Type and Description.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Index() As Integer
            Get
                Return Me.indexField
            End Get
            Set(ByVal value As Integer)
                Me.indexField = value
                Me.RaisePropertyChanged("Index")
            End Set
        End Property

        ''' <summary>
        ''' Assigning Index does not set this flag; each property raises its own notification, so
        ''' both must be set for Index to reach the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property IndexSpecified() As Boolean
            Get
                Return Me.indexFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.indexFieldSpecified = value
                Me.RaisePropertyChanged("IndexSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' As in CDFAddressType, no member sets Order, so the element sequence follows the order in
    ''' which the serializer discovers the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CDFVehicleType
        Implements INotifyPropertyChanged

        Private yearField As Integer

        Private yearFieldSpecified As Boolean

        Private makeField As String

        Private modelField As String

        Private plateNumberField As String

        Private plateStateField As String

        Private vINField As String

        Private addressesField() As CDFAddressType

        Private interestedPartiesField() As VinInterestedParty

        Private vehicleIdField As String

        ''' <summary>
        ''' Year is paired with YearSpecified. Assigning Year = 2015 alone leaves the flag False and
        ''' writes no Year element, so YearSpecified must also be set to True. On read, the
        ''' serializer sets the flag when a Year element is present.
        ''' </summary>
        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As Integer)
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set(ByVal value As String)
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set(ByVal value As String)
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        Public Property PlateNumber() As String
            Get
                Return Me.plateNumberField
            End Get
            Set(ByVal value As String)
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
            End Set
        End Property

        Public Property PlateState() As String
            Get
                Return Me.plateStateField
            End Get
            Set(ByVal value As String)
                Me.plateStateField = value
                Me.RaisePropertyChanged("PlateState")
            End Set
        End Property

        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set(ByVal value As String)
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        ''' <summary>
        ''' Addresses serialize as an Addresses wrapper with one Address child per CDFAddressType,
        ''' each of which can carry an Id attribute. Because Id is typed xs:ID, the schema requires
        ''' Id values to be distinct across a whole document, including addresses nested under
        ''' different vehicles.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=False)>
        Public Property Addresses() As CDFAddressType()
            Get
                Return Me.addressesField
            End Get
            Set(ByVal value As CDFAddressType())
                Me.addressesField = value
                Me.RaisePropertyChanged("Addresses")
            End Set
        End Property

        ''' <summary>
        ''' InterestedParties serialize as a wrapper with one InterestedParty child per entry, and
        ''' Nothing entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("InterestedParty", IsNullable:=False)>
        Public Property InterestedParties() As VinInterestedParty()
            Get
                Return Me.interestedPartiesField
            End Get
            Set(ByVal value As VinInterestedParty())
                Me.interestedPartiesField = value
                Me.RaisePropertyChanged("InterestedParties")
            End Set
        End Property

        ''' <summary>
        ''' No name is given to XmlAttribute, so the property name vehicleId is used verbatim as the
        ''' attribute name, including its lower-case start. Renaming the property renames the XML
        ''' attribute too.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property vehicleId() As String
            Get
                Return Me.vehicleIdField
            End Get
            Set(ByVal value As String)
                Me.vehicleIdField = value
                Me.RaisePropertyChanged("vehicleId")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    ''' <summary>
    ''' This type mixes repeated child elements with two attributes. Only the element member takes
    ''' an Order value, because attributes are not part of the element sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
        System.SerializableAttribute(),
        DebuggerStepThroughAttribute(),
        System.ComponentModel.DesignerCategoryAttribute("code"),
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CDFSubjectAddressType
        Implements INotifyPropertyChanged

        Private parameterField() As ParameterType

        Private typeField As AddressTypeEnum

        Private refField As String

        ''' <summary>
        ''' XmlElement on an array, without XmlArray, writes each ParameterType as a Parameter
        ''' element directly inside this element with no wrapper. A Nothing array writes none, and
        ''' on read the repeated Parameter elements are gathered into a new array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Parameter", Order:=0)>
        Public Property Parameter() As ParameterType()
            Get
                Return Me.parameterField
            End Get
            Set(ByVal value As ParameterType())
                Me.parameterField = value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property

        ''' <summary>
        ''' This enum attribute has no Specified flag, so it is always written. When unassigned it
        ''' takes the first AddressTypeEnum member. On read, an attribute value that
        ''' matches no member makes deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property type() As AddressTypeEnum
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As AddressTypeEnum)
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property

        ''' <summary>
        ''' ref is a plain string attribute and is left out of the output while it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property ref() As String
            Get
                Return Me.refField
            End Get
            Set(ByVal value As String)
                Me.refField = value
                Me.RaisePropertyChanged("ref")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Setting Parameter, type or ref notifies through this method with those exact member
        ''' names, including the lower-case type and ref.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
End Namespace
