' Holds the subject part of a claims discovery result so that XmlSerializer can map it to and from
' XML: one person with identifiers, physical details, relationship data, addresses, telephones,
' mortgages, driver's licenses and a policy, plus status flags per field.
' ClaimsDiscoveryResultSubject is the outer object here; it holds a RelationshipType, a
' SubjectFieldStatusIndicator and an array of ResultTelephone, and refers to further types
' declared elsewhere. Every setter stores the value in its private backing field and then calls
' RaisePropertyChanged with the property's own name, so listeners see each assignment, including
' those the serializer makes while reading XML. Optional value-type members come with a matching
' XxxSpecified Boolean that decides whether the element is written, and nothing sets that flag for
' a caller who assigns the value.
Option Explicit On
Option Strict On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' XmlTypeAttribute sets only the namespace, so the XML type name is the class name itself, and
    ''' renaming the class changes the schema type it claims to match. SerializableAttribute allows
    ''' runtime serialization of the fields. DebuggerStepThroughAttribute makes the debugger step
    ''' over these accessors rather than into them. INotifyPropertyChanged is implemented by the
    ''' event and helper at the end of the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ClaimsDiscoveryResultSubject
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' These backing fields are the only state of the object; each property below reads or
        ''' writes one of them directly. The setters do no validation, so any string is stored as
        ''' given, including Nothing and the empty string.
        ''' </summary>
        Private idField As String

        Private quoteBackField As String

        ''' <summary>
        ''' An enum field cannot express absence because it always holds some value, starting at its
        ''' zero value, so classificationFieldSpecified records whether Classification is present.
        ''' The same pairing is used below for the Fsi fields, age, relationship type, marital
        ''' status and name association indicator.
        ''' </summary>
        Private classificationField As SubjectTypeEnum

        Private classificationFieldSpecified As Boolean

        Private nameField As Name

        Private uniqueIdField As String

        Private sSNField As String

        Private unitNumberField As String

        Private fsiSSNField As FsiTypeEnum

        Private fsiSSNFieldSpecified As Boolean

        ''' <summary>
        ''' Both fields start at their defaults of 0 and False, so an object built in code writes no
        ''' Age element until AgeSpecified is set too; for example, assigning Age = 42 alone still
        ''' leaves Age out of the XML.
        ''' </summary>
        Private ageField As Integer

        Private ageFieldSpecified As Boolean

        Private genderField As String

        Private fsiGenderField As FsiTypeEnum

        Private fsiGenderFieldSpecified As Boolean

        ''' <summary>
        ''' Date has no Specified companion here, so DOB is always serialized; a subject whose DOB
        ''' was never assigned writes Date's default of 1 January 0001 instead of omitting the
        ''' element.
        ''' </summary>
        Private dOBField As [Date]

        Private fsiDOBField As FsiTypeEnum

        Private fsiDOBFieldSpecified As Boolean

        Private heightFeetField As String

        Private heightInchesField As String

        Private weightField As String

        ''' <summary>
        ''' relationshipField holds a RelationshipType object with its own attributes and text,
        ''' while relationshipTypeField holds only a RelationshipTypeEnum value; both are set
        ''' independently and nothing in this class keeps them consistent.
        ''' </summary>
        Private relationshipField As RelationshipType

        Private relationshipDescriptionField As String

        Private individualAddressAssocIndicatorField As String

        Private relationshipTypeField As RelationshipTypeEnum

        Private relationshipTypeFieldSpecified As Boolean

        Private maritalStatusField As MaritalStatusTypeEnum

        Private maritalStatusFieldSpecified As Boolean

        Private eyeColorField As String

        Private hairColorField As String

        Private raceField As String

        Private groupSequenceNumberField As String

        ''' <summary>
        ''' Status values for SSN, gender and DOB exist both inline (fsiSSNField, fsiGenderField,
        ''' fsiDOBField) and inside this SubjectFieldStatusIndicator object; they are stored
        ''' separately, so a caller must choose which one to read.
        ''' </summary>
        Private fieldStatusIndicatorField As SubjectFieldStatusIndicator

        ''' <summary>
        ''' Array fields start as Nothing, in which case XmlSerializer omits the wrapper element
        ''' altogether; an empty array instead writes an empty wrapper, and reading such an empty
        ''' wrapper yields an empty array.
        ''' </summary>
        Private telephonesField() As ResultTelephone

        Private mortgagesField() As ResultMortgage

        ''' <summary>
        ''' Like DOB, DOD has no Specified flag, so it is always written, and an unset value appears
        ''' as the minimum Date rather than being left out.
        ''' </summary>
        Private dODField As [Date]

        Private nameAssociationIndicatorField As NameAssociationIndicatorTypeEnum

        Private nameAssociationIndicatorFieldSpecified As Boolean

        Private addressField As ClaimAddressType

        Private currentAddressField As ResultAddress

        Private mailingAddressField As ResultAddress

        Private formerAddressesField() As ResultAddress

        Private qualifiedResultAddressesField() As QualifiedResultAddress

        Private driversLicensesField() As DriversLicense

        Private policyField As ResultPolicy

        ''' <summary>
        ''' Kept as a String even though its element is typed as an XML integer; see the
        ''' NumberOfDependents property for how it is mapped.
        ''' </summary>
        Private numberOfDependentsField As String

        '''<remarks/>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                ' Each setter writes the field first and raises the event second, so a handler
                ' that reads the property back sees the new value; the event fires on every
                ' assignment, even when the new value equals the old one.
                Me.idField = value
                ' The string passed must match the property name exactly, since listeners look the
                ' property up by this name; a property renamed without updating its string stops
                ' notifying them.
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        '''<remarks/>
        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        '''<remarks/>
        Public Property Classification() As SubjectTypeEnum
            Get
                ' Classification is written only when ClassificationSpecified is True; when the
                ' serializer reads XML containing the element, it sets that flag to True as well.
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClassificationSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML; XmlSerializer links it to
                ' Classification by the name pattern of the property name plus Specified, so
                ' renaming either one breaks the pairing.
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As Name
            Get
                ' Name is a reference type with no Specified flag; leaving it Nothing omits the
                ' element on write, and a document without the element leaves it Nothing on read.
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        '''<remarks/>
        Public Property SSN() As String
            Get
                ' Stored exactly as received; no format, length or digit check is made here.
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiSSN() As FsiTypeEnum
            Get
                ' FsiSSN, FsiGender and FsiDOB each hold a status value for one subject field and
                ' follow the same rule as Classification: the element appears only when the
                ' matching Specified flag is True.
                Return Me.fsiSSNField
            End Get
            Set
                Me.fsiSSNField = value
                Me.RaisePropertyChanged("FsiSSN")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiSSNSpecified() As Boolean
            Get
                Return Me.fsiSSNFieldSpecified
            End Get
            Set
                Me.fsiSSNFieldSpecified = value
                Me.RaisePropertyChanged("FsiSSNSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Age() As Integer
            Get
                ' Setting Age does not touch AgeSpecified; to have the element written a caller
                ' must also set AgeSpecified to True, and setting AgeSpecified to False drops the
                ' element even when Age is nonzero.
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Gender() As String
            Get
                ' Gender is held as free text, while its status in FsiGender is an enum value, so
                ' the two use different types.
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiGender() As FsiTypeEnum
            Get
                Return Me.fsiGenderField
            End Get
            Set
                Me.fsiGenderField = value
                Me.RaisePropertyChanged("FsiGender")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiGenderSpecified() As Boolean
            Get
                Return Me.fsiGenderFieldSpecified
            End Get
            Set
                Me.fsiGenderFieldSpecified = value
                Me.RaisePropertyChanged("FsiGenderSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property DOB() As [Date]
            Get
                ' Because no DataType is given, XmlSerializer writes this Date as a full date and
                ' time value, not as a date alone.
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiDOB() As FsiTypeEnum
            Get
                Return Me.fsiDOBField
            End Get
            Set
                Me.fsiDOBField = value
                Me.RaisePropertyChanged("FsiDOB")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiDOBSpecified() As Boolean
            Get
                Return Me.fsiDOBFieldSpecified
            End Get
            Set
                Me.fsiDOBFieldSpecified = value
                Me.RaisePropertyChanged("FsiDOBSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property HeightFeet() As String
            Get
                ' Height is split into two strings and nothing here combines them; a subject of 5
                ' feet 11 inches keeps the texts "5" and "11" rather than a total of 71 inches,
                ' which a caller would have to compute as 5 × 12 + 11.
                Return Me.heightFeetField
            End Get
            Set
                Me.heightFeetField = value
                Me.RaisePropertyChanged("HeightFeet")
            End Set
        End Property

        '''<remarks/>
        Public Property HeightInches() As String
            Get
                Return Me.heightInchesField
            End Get
            Set
                Me.heightInchesField = value
                Me.RaisePropertyChanged("HeightInches")
            End Set
        End Property

        '''<remarks/>
        Public Property Weight() As String
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property

        '''<remarks/>
        Public Property Relationship() As RelationshipType
            Get
                ' Holds the RelationshipType object declared below, or Nothing, which omits the
                ' element.
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
                Me.RaisePropertyChanged("Relationship")
            End Set
        End Property

        '''<remarks/>
        Public Property RelationshipDescription() As String
            Get
                Return Me.relationshipDescriptionField
            End Get
            Set
                Me.relationshipDescriptionField = value
                Me.RaisePropertyChanged("RelationshipDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property IndividualAddressAssocIndicator() As String
            Get
                Return Me.individualAddressAssocIndicatorField
            End Get
            Set
                Me.individualAddressAssocIndicatorField = value
                Me.RaisePropertyChanged("IndividualAddressAssocIndicator")
            End Set
        End Property

        '''<remarks/>
        Public Property RelationshipType() As RelationshipTypeEnum
            Get
                ' This property shares its name with the RelationshipType class but holds only an
                ' enum value, with its own Specified flag, separate from the object in
                ' Relationship.
                Return Me.relationshipTypeField
            End Get
            Set
                Me.relationshipTypeField = value
                Me.RaisePropertyChanged("RelationshipType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RelationshipTypeSpecified() As Boolean
            Get
                Return Me.relationshipTypeFieldSpecified
            End Get
            Set
                Me.relationshipTypeFieldSpecified = value
                Me.RaisePropertyChanged("RelationshipTypeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property MaritalStatus() As MaritalStatusTypeEnum
            Get
                ' MaritalStatus follows the same Specified rule as Classification; it is written
                ' only when MaritalStatusSpecified is True.
                Return Me.maritalStatusField
            End Get
            Set
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("MaritalStatus")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MaritalStatusSpecified() As Boolean
            Get
                Return Me.maritalStatusFieldSpecified
            End Get
            Set
                Me.maritalStatusFieldSpecified = value
                Me.RaisePropertyChanged("MaritalStatusSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property EyeColor() As String
            Get
                Return Me.eyeColorField
            End Get
            Set
                Me.eyeColorField = value
                Me.RaisePropertyChanged("EyeColor")
            End Set
        End Property

        '''<remarks/>
        Public Property HairColor() As String
            Get
                Return Me.hairColorField
            End Get
            Set
                Me.hairColorField = value
                Me.RaisePropertyChanged("HairColor")
            End Set
        End Property

        '''<remarks/>
        Public Property Race() As String
            Get
                Return Me.raceField
            End Get
            Set
                Me.raceField = value
                Me.RaisePropertyChanged("Race")
            End Set
        End Property

        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                ' Held as text; nothing here parses or orders subjects by this value.
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property FieldStatusIndicator() As SubjectFieldStatusIndicator
            Get
                ' Nothing omits the element; when present, its flags are kept apart from the
                ' inline FsiSSN, FsiGender and FsiDOB values.
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Telephone", IsNullable:=False)>
        Public Property Telephones() As ResultTelephone()
            Get
                ' XmlArrayItemAttribute names each child Telephone inside a Telephones wrapper;
                ' with IsNullable set to False, a Nothing entry in the array is not written as a
                ' nil element.
                Return Me.telephonesField
            End Get
            Set
                ' The setter keeps the caller's array reference, so later changes to elements of
                ' that same array change this object without raising PropertyChanged.
                Me.telephonesField = value
                Me.RaisePropertyChanged("Telephones")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Mortgage", IsNullable:=False)>
        Public Property Mortgages() As ResultMortgage()
            Get
                ' Same mapping as Telephones: a Mortgages wrapper holding one Mortgage element per
                ' array entry.
                Return Me.mortgagesField
            End Get
            Set
                Me.mortgagesField = value
                Me.RaisePropertyChanged("Mortgages")
            End Set
        End Property

        '''<remarks/>
        Public Property DOD() As [Date]
            Get
                ' Always written, as with DOB, because there is no DODSpecified flag.
                Return Me.dODField
            End Get
            Set
                Me.dODField = value
                Me.RaisePropertyChanged("DOD")
            End Set
        End Property

        '''<remarks/>
        Public Property NameAssociationIndicator() As NameAssociationIndicatorTypeEnum
            Get
                ' Written only when NameAssociationIndicatorSpecified is True, following the same
                ' pairing rule as the other enum members.
                Return Me.nameAssociationIndicatorField
            End Get
            Set
                Me.nameAssociationIndicatorField = value
                Me.RaisePropertyChanged("NameAssociationIndicator")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property NameAssociationIndicatorSpecified() As Boolean
            Get
                Return Me.nameAssociationIndicatorFieldSpecified
            End Get
            Set
                Me.nameAssociationIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("NameAssociationIndicatorSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Address() As ClaimAddressType
            Get
                ' Address is typed ClaimAddressType, while CurrentAddress, MailingAddress and
                ' FormerAddresses use ResultAddress; each is a separate slot, and a caller setting
                ' one does not fill the others.
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        '''<remarks/>
        Public Property CurrentAddress() As ResultAddress
            Get
                Return Me.currentAddressField
            End Get
            Set
                Me.currentAddressField = value
                Me.RaisePropertyChanged("CurrentAddress")
            End Set
        End Property

        '''<remarks/>
        Public Property MailingAddress() As ResultAddress
            Get
                Return Me.mailingAddressField
            End Get
            Set
                Me.mailingAddressField = value
                Me.RaisePropertyChanged("MailingAddress")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("FormerAddress", IsNullable:=False)>
        Public Property FormerAddresses() As ResultAddress()
            Get
                ' Each entry is written as a FormerAddress element inside the FormerAddresses
                ' wrapper; array order is kept as element order.
                Return Me.formerAddressesField
            End Get
            Set
                Me.formerAddressesField = value
                Me.RaisePropertyChanged("FormerAddresses")
            End Set
        End Property

        ''' <summary>
        ''' No item element name is given here, so each child element takes its name from the item
        ''' type, QualifiedResultAddress, unlike the other arrays, which set item names explicitly.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property QualifiedResultAddresses() As QualifiedResultAddress()
            Get
                Return Me.qualifiedResultAddressesField
            End Get
            Set
                Me.qualifiedResultAddressesField = value
                Me.RaisePropertyChanged("QualifiedResultAddresses")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DriversLicense", IsNullable:=False)>
        Public Property DriversLicenses() As DriversLicense()
            Get
                ' Each license is written as a DriversLicense element inside a DriversLicenses
                ' wrapper; Nothing entries are not written as nil elements.
                Return Me.driversLicensesField
            End Get
            Set
                Me.driversLicensesField = value
                Me.RaisePropertyChanged("DriversLicenses")
            End Set
        End Property

        '''<remarks/>
        Public Property Policy() As ResultPolicy
            Get
                ' A single policy object; Nothing omits the element.
                Return Me.policyField
            End Get
            Set
                Me.policyField = value
                Me.RaisePropertyChanged("Policy")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property NumberOfDependents() As String
            Get
                ' The element is declared with the XML integer data type, but the value is kept as
                ' a String, so digits of any length fit; nothing in this class parses it, and a
                ' caller needing a number must convert it, for example CInt("3") gives 3.
                Return Me.numberOfDependentsField
            End Get
            Set
                Me.numberOfDependentsField = value
                Me.RaisePropertyChanged("NumberOfDependents")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event; when no handler is attached, RaiseEvent does nothing,
        ''' so setters cost little on objects nobody listens to.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that derived classes can raise the event for their own properties; each
        ''' call creates a new PropertyChangedEventArgs and passes Me as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class RelationshipType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' RelationshipType maps one element whose text content is Value and whose two attributes
        ''' are type and subject; as above, XmlType sets only the namespace.
        ''' </summary>
        Private typeField As RelationshipTypeEnum

        Private subjectField As String

        Private valueField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property type() As RelationshipTypeEnum
            Get
                ' The property name is lower case because XmlAttribute gives no name, so the
                ' attribute name is taken from the property; there is no Specified flag, so the
                ' attribute is always written, with the enum's zero value when never assigned.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>
        Public Property subject() As String
            Get
                ' The IDREF data type marks this attribute as a reference to an ID elsewhere in
                ' the same document; this class stores only the text and does not resolve it to
                ' any object.
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
                Me.RaisePropertyChanged("subject")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>
        Public Property Value() As String
            Get
                ' XmlText makes Value the text inside the element rather than a child element;
                ' Nothing writes no text, leaving an element with only its attributes.
                Return Me.valueField
            End Get
            Set
                ' Inside this Set block, value is the setter's implicit parameter, not the Value
                ' property, because the parameter takes precedence over the member of the same
                ' name.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class SubjectFieldStatusIndicator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds one status value per subject field, each an FsiTypeEnum paired with a Specified
        ''' flag, so any subset of fields can carry a status; Name is the one member typed Name
        ''' instead, and as a reference it needs no flag.
        ''' </summary>
        Private nameField As Name

        Private dOBField As FsiTypeEnum

        Private dOBFieldSpecified As Boolean

        Private genderField As FsiTypeEnum

        Private genderFieldSpecified As Boolean

        Private sSNField As FsiTypeEnum

        Private sSNFieldSpecified As Boolean

        Private heightFeetField As FsiTypeEnum

        Private heightFeetFieldSpecified As Boolean

        Private heightInchesField As FsiTypeEnum

        Private heightInchesFieldSpecified As Boolean

        Private weightField As FsiTypeEnum

        Private weightFieldSpecified As Boolean

        Private relationshipField As FsiTypeEnum

        Private relationshipFieldSpecified As Boolean

        Private maritalStatusField As FsiTypeEnum

        Private maritalStatusFieldSpecified As Boolean

        Private eyeColorField As FsiTypeEnum

        Private eyeColorFieldSpecified As Boolean

        Private hairColorField As FsiTypeEnum

        Private hairColorFieldSpecified As Boolean

        Private ageField As FsiTypeEnum

        Private ageFieldSpecified As Boolean

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property DOB() As FsiTypeEnum
            Get
                ' Property names repeat those on ClaimsDiscoveryResultSubject but hold status
                ' values, not data: DOB here is an FsiTypeEnum, not a Date.
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DOBSpecified() As Boolean
            Get
                ' Same pairing as elsewhere: DOB is written only when this flag is True, and
                ' XmlIgnore keeps the flag out of the XML.
                Return Me.dOBFieldSpecified
            End Get
            Set
                Me.dOBFieldSpecified = value
                Me.RaisePropertyChanged("DOBSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Gender() As FsiTypeEnum
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property GenderSpecified() As Boolean
            Get
                Return Me.genderFieldSpecified
            End Get
            Set
                Me.genderFieldSpecified = value
                Me.RaisePropertyChanged("GenderSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SSN() As FsiTypeEnum
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property SSNSpecified() As Boolean
            Get
                Return Me.sSNFieldSpecified
            End Get
            Set
                Me.sSNFieldSpecified = value
                Me.RaisePropertyChanged("SSNSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property HeightFeet() As FsiTypeEnum
            Get
                ' Status values exist for HeightFeet and HeightInches separately, matching the
                ' subject's two height strings.
                Return Me.heightFeetField
            End Get
            Set
                Me.heightFeetField = value
                Me.RaisePropertyChanged("HeightFeet")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HeightFeetSpecified() As Boolean
            Get
                Return Me.heightFeetFieldSpecified
            End Get
            Set
                Me.heightFeetFieldSpecified = value
                Me.RaisePropertyChanged("HeightFeetSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property HeightInches() As FsiTypeEnum
            Get
                Return Me.heightInchesField
            End Get
            Set
                Me.heightInchesField = value
                Me.RaisePropertyChanged("HeightInches")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HeightInchesSpecified() As Boolean
            Get
                Return Me.heightInchesFieldSpecified
            End Get
            Set
                Me.heightInchesFieldSpecified = value
                Me.RaisePropertyChanged("HeightInchesSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Weight() As FsiTypeEnum
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property WeightSpecified() As Boolean
            Get
                Return Me.weightFieldSpecified
            End Get
            Set
                Me.weightFieldSpecified = value
                Me.RaisePropertyChanged("WeightSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Relationship() As FsiTypeEnum
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
                Me.RaisePropertyChanged("Relationship")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RelationshipSpecified() As Boolean
            Get
                Return Me.relationshipFieldSpecified
            End Get
            Set
                Me.relationshipFieldSpecified = value
                Me.RaisePropertyChanged("RelationshipSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property MaritalStatus() As FsiTypeEnum
            Get
                Return Me.maritalStatusField
            End Get
            Set
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("MaritalStatus")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MaritalStatusSpecified() As Boolean
            Get
                Return Me.maritalStatusFieldSpecified
            End Get
            Set
                Me.maritalStatusFieldSpecified = value
                Me.RaisePropertyChanged("MaritalStatusSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property EyeColor() As FsiTypeEnum
            Get
                Return Me.eyeColorField
            End Get
            Set
                Me.eyeColorField = value
                Me.RaisePropertyChanged("EyeColor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EyeColorSpecified() As Boolean
            Get
                Return Me.eyeColorFieldSpecified
            End Get
            Set
                Me.eyeColorFieldSpecified = value
                Me.RaisePropertyChanged("EyeColorSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property HairColor() As FsiTypeEnum
            Get
                Return Me.hairColorField
            End Get
            Set
                Me.hairColorField = value
                Me.RaisePropertyChanged("HairColor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property HairColorSpecified() As Boolean
            Get
                Return Me.hairColorFieldSpecified
            End Get
            Set
                Me.hairColorFieldSpecified = value
                Me.RaisePropertyChanged("HairColorSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Age() As FsiTypeEnum
            Get
                ' This status flag is independent of the subject's own AgeSpecified; setting one
                ' leaves the other unchanged.
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same event pattern as the other classes: raised by each setter, ignored when nobody has
        ''' subscribed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ResultTelephone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds one telephone split into area code, exchange, number and extension strings, with
        ''' status values for the first three only; Extension has no Fsi counterpart.
        ''' classificationField has no Specified flag, so Classification is always written, with the
        ''' enum's zero value when never set.
        ''' </summary>
        Private classificationField As TelephoneTypeEnum

        Private areaCodeField As String

        Private exchangeField As String

        Private numberField As String

        Private extensionField As String

        Private fsiAreaCodeField As FsiTypeEnum

        Private fsiAreaCodeFieldSpecified As Boolean

        Private fsiExchangeField As FsiTypeEnum

        Private fsiExchangeFieldSpecified As Boolean

        Private fsiNumberField As FsiTypeEnum

        Private fsiNumberFieldSpecified As Boolean

        Private groupSequenceNumberField As String

        Private fieldStatusIndicatorField As TelephoneFieldStatusIndicator

        '''<remarks/>
        Public Property Classification() As TelephoneTypeEnum
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        '''<remarks/>
        Public Property AreaCode() As String
            Get
                ' The parts are separate strings and nothing here joins them; leading zeros
                ' survive because nothing converts them to numbers, so an exchange of "010" stays
                ' "010" rather than becoming 10.
                Return Me.areaCodeField
            End Get
            Set
                Me.areaCodeField = value
                Me.RaisePropertyChanged("AreaCode")
            End Set
        End Property

        '''<remarks/>
        Public Property Exchange() As String
            Get
                Return Me.exchangeField
            End Get
            Set
                Me.exchangeField = value
                Me.RaisePropertyChanged("Exchange")
            End Set
        End Property

        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property

        '''<remarks/>
        Public Property Extension() As String
            Get
                Return Me.extensionField
            End Get
            Set
                Me.extensionField = value
                Me.RaisePropertyChanged("Extension")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiAreaCode() As FsiTypeEnum
            Get
                ' FsiAreaCode, FsiExchange and FsiNumber are each written only when their own
                ' Specified flag is True; setting the status value alone does not set the flag.
                Return Me.fsiAreaCodeField
            End Get
            Set
                Me.fsiAreaCodeField = value
                Me.RaisePropertyChanged("FsiAreaCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiAreaCodeSpecified() As Boolean
            Get
                Return Me.fsiAreaCodeFieldSpecified
            End Get
            Set
                Me.fsiAreaCodeFieldSpecified = value
                Me.RaisePropertyChanged("FsiAreaCodeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiExchange() As FsiTypeEnum
            Get
                Return Me.fsiExchangeField
            End Get
            Set
                Me.fsiExchangeField = value
                Me.RaisePropertyChanged("FsiExchange")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiExchangeSpecified() As Boolean
            Get
                Return Me.fsiExchangeFieldSpecified
            End Get
            Set
                Me.fsiExchangeFieldSpecified = value
                Me.RaisePropertyChanged("FsiExchangeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property FsiNumber() As FsiTypeEnum
            Get
                Return Me.fsiNumberField
            End Get
            Set
                Me.fsiNumberField = value
                Me.RaisePropertyChanged("FsiNumber")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FsiNumberSpecified() As Boolean
            Get
                Return Me.fsiNumberFieldSpecified
            End Get
            Set
                Me.fsiNumberFieldSpecified = value
                Me.RaisePropertyChanged("FsiNumberSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                ' Held as text with no parsing or checking in this class.
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property FieldStatusIndicator() As TelephoneFieldStatusIndicator
            Get
                ' TelephoneFieldStatusIndicator is a separate status object; Nothing omits the
                ' element, and its contents are kept apart from the inline FsiAreaCode,
                ' FsiExchange and FsiNumber values.
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected helper shared by every setter in this class; the name passed in is sent
        ''' unchanged as PropertyName in the event arguments.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
