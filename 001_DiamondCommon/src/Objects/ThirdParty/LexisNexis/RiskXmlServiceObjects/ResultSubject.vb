Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' One person in the report. With no explicit names, each element takes its property name, and
    ''' elements go out in declaration order. Renaming or reordering properties therefore changes
    ''' the XML sent and expected. Binary serialization stores the private fields by name, so
    ''' renaming a field breaks data saved earlier.
    ''' </summary>
    <Serializable>
    <DebuggerStepThrough>
    <GeneratedCode("System.Xml", "4.8.3752.0")>
    <DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ResultSubject
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Every public property in the class reads and writes exactly one of these private fields,
        ''' with no conversion or validation, so the value the XML serializer fills in is the value
        ''' callers get back. On a new instance every String, array and nested object field is
        ''' Nothing.
        ''' </summary>
        Private idField As String

        Private unitNumberField As String

        Private quoteBackField As String

        ''' <summary>
        ''' Enum fields such as this one start at the enum's zero value and cannot be Nothing, so a
        ''' value that was never received looks like a real one. The paired Boolean field beside
        ''' each enum records which case applies.
        ''' </summary>
        Private classificationField As SubjectTypeEnum

        ''' <summary>
        ''' All Specified fields start False. A ResultSubject built in code therefore writes no
        ''' Classification, FsiSSN, Age, FsiGender, FsiDOB, RelationshipType, MaritalStatus or
        ''' NameAssociationIndicator element until the caller turns on each flag. When reading XML,
        ''' the serializer sets a flag True for each matching element it finds.
        ''' </summary>
        Private classificationFieldSpecified As Boolean

        ''' <summary>
        ''' A reference-type element is left out of the XML when its field is Nothing, so an unset
        ''' Name produces no Name element at all rather than an empty one.
        ''' </summary>
        Private nameField As Name

        Private uniqueIdField As String

        ''' <summary>
        ''' Held as plain text. Nothing here checks its format or length, and whatever string is
        ''' assigned is written exactly as given.
        ''' </summary>
        Private sSNField As String

        Private fsiSSNField As FsiTypeEnum

        Private fsiSSNFieldSpecified As Boolean

        Private ageField As Integer

        Private ageFieldSpecified As Boolean

        Private genderField As String

        Private fsiGenderField As FsiTypeEnum

        Private fsiGenderFieldSpecified As Boolean

        ''' <summary>
        ''' Date is a value type, so assigning Nothing to it in Visual Basic stores Date.MinValue,
        ''' the same value as never assigning it.
        ''' </summary>
        Private dOBField As [Date]

        Private fsiDOBField As FsiTypeEnum

        Private fsiDOBFieldSpecified As Boolean

        Private heightFeetField As String

        Private heightInchesField As String

        Private weightField As String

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

        Private fieldStatusIndicatorField As SubjectFieldStatusIndicator

        ''' <summary>
        ''' Array fields hold the array instance itself, and the getter returns that same reference
        ''' rather than a copy. Two callers reading Telephones therefore share one array.
        ''' </summary>
        Private telephonesField() As ResultTelephone

        Private mortgagesField() As ResultMortgage

        Private dODField As [Date]

        Private nameAssociationIndicatorField As NameAssociationIndicatorTypeEnum

        Private nameAssociationIndicatorFieldSpecified As Boolean

        ''' <summary>
        ''' This is the only address field of type ClaimAddressType. CurrentAddress, MailingAddress
        ''' and FormerAddresses all use ResultAddress.
        ''' </summary>
        Private addressField As ClaimAddressType

        Private currentAddressField As ResultAddress

        Private mailingAddressField As ResultAddress

        Private formerAddressesField() As ResultAddress

        Private qualifiedResultAddressesField() As QualifiedResultAddress

        Private driversLicensesField() As DriversLicense

        Private policyField As ResultPolicy

        ''' <summary>
        ''' Kept as String even though its element is typed integer, so a caller that needs to do
        ''' arithmetic with it must parse it first.
        ''' </summary>
        Private numberOfDependentsField As String

        Private lexIDField As String

        Private referenceField As ReferenceType

        Public Property Id() As String
            Get
                Return Me.idField
            End Get

            Set(value As String)
                Me.idField = value
                ' Each setter stores the value first and raises the event second, with no
                ' comparison against the old value. Assigning the same Id twice raises
                ' PropertyChanged twice, and a handler that reads Id during the event already sees
                ' the new value.
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get

            Set(value As String)
                Me.unitNumberField = value
                ' The name passed to RaisePropertyChanged is a string literal that must match the
                ' property name exactly. Listeners filter on it, so renaming a property without
                ' changing its literal sends them a name that no longer exists.
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get

            Set(value As String)
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        Public Property Classification() As SubjectTypeEnum
            Get
                Return Me.classificationField
            End Get

            Set(value As SubjectTypeEnum)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' Enum and numeric elements paired with a Specified flag are written only while that flag
        ''' is True. The flags are independent of the values: assigning Classification does not set
        ''' this flag, and clearing it does not reset Classification.
        ''' </summary>
        <XmlIgnore()>
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get

            Set(value As Boolean)
                Me.classificationFieldSpecified = value
                ' A flag change raises its own name, "ClassificationSpecified", so a listener
                ' watching only "Classification" is not told when the element is switched on or
                ' off.
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get

            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get

            Set(value As String)
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get

            Set(value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        ''' <summary>
        ''' FsiSSN, FsiGender and FsiDOB each have their own flag. Setting SSN, Gender or DOB
        ''' changes none of them.
        ''' </summary>
        Public Property FsiSSN() As FsiTypeEnum
            Get
                Return Me.fsiSSNField
            End Get

            Set(value As FsiTypeEnum)
                Me.fsiSSNField = value
                Me.RaisePropertyChanged("FsiSSN")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still pairs it with
        ''' FsiSSN by the naming pattern of property name plus Specified. If either one is renamed
        ''' without the other, the pairing is silently lost and the enum is then always written.
        ''' </summary>
        <XmlIgnore()>
        Public Property FsiSSNSpecified() As Boolean
            Get
                Return Me.fsiSSNFieldSpecified
            End Get

            Set(value As Boolean)
                Me.fsiSSNFieldSpecified = value
                Me.RaisePropertyChanged("FsiSSNSpecified")
            End Set
        End Property

        ''' <summary>
        ''' An Age of 0 looks the same whether it was received or never set. Check AgeSpecified
        ''' before using Age.
        ''' </summary>
        Public Property Age() As Integer
            Get
                Return Me.ageField
            End Get

            Set(value As Integer)
                Me.ageField = value
                ' Worked case: setting Age = 42 on a new instance writes no Age element, because
                ' AgeSpecified is still False. Setting AgeSpecified = True as well, in either
                ' order, writes 42.
                Me.RaisePropertyChanged("Age")
            End Set
        End Property

        <XmlIgnore()>
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get

            Set(value As Boolean)
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get

            Set(value As String)
                Me.genderField = value
                ' Gender is plain text, unlike the enum-typed FsiGender beside it, and no set of
                ' values is enforced here.
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        Public Property FsiGender() As FsiTypeEnum
            Get
                Return Me.fsiGenderField
            End Get

            Set(value As FsiTypeEnum)
                Me.fsiGenderField = value
                Me.RaisePropertyChanged("FsiGender")
            End Set
        End Property

        <XmlIgnore()>
        Public Property FsiGenderSpecified() As Boolean
            Get
                Return Me.fsiGenderFieldSpecified
            End Get

            Set(value As Boolean)
                Me.fsiGenderFieldSpecified = value
                Me.RaisePropertyChanged("FsiGenderSpecified")
            End Set
        End Property

        ''' <summary>
        ''' DOB has no Specified flag, so it is always written. An unset value goes out as
        ''' Date.MinValue, 0001-01-01T00:00:00. A response without DOB also leaves that value, not
        ''' Nothing.
        ''' </summary>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get

            Set(value As [Date])
                Me.dOBField = value
                ' Whatever Date is assigned is stored whole, including any time of day. The class
                ' does not trim it to a calendar date before it is written.
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        Public Property FsiDOB() As FsiTypeEnum
            Get
                Return Me.fsiDOBField
            End Get

            Set(value As FsiTypeEnum)
                Me.fsiDOBField = value
                Me.RaisePropertyChanged("FsiDOB")
            End Set
        End Property

        <XmlIgnore()>
        Public Property FsiDOBSpecified() As Boolean
            Get
                Return Me.fsiDOBFieldSpecified
            End Get

            Set(value As Boolean)
                Me.fsiDOBFieldSpecified = value
                Me.RaisePropertyChanged("FsiDOBSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Height and weight stay as text. Nothing here parses them or checks their range.
        ''' </summary>
        Public Property HeightFeet() As String
            Get
                Return Me.heightFeetField
            End Get

            Set(value As String)
                Me.heightFeetField = value
                Me.RaisePropertyChanged("HeightFeet")
            End Set
        End Property

        Public Property HeightInches() As String
            Get
                Return Me.heightInchesField
            End Get

            Set(value As String)
                Me.heightInchesField = value
                Me.RaisePropertyChanged("HeightInches")
            End Set
        End Property

        Public Property Weight() As String
            Get
                Return Me.weightField
            End Get

            Set(value As String)
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property

        ''' <summary>
        ''' Relationship and RelationshipType are separate elements of different types. Both can be
        ''' present, and nothing here keeps them in agreement.
        ''' </summary>
        Public Property Relationship() As RelationshipType
            Get
                Return Me.relationshipField
            End Get

            Set(value As RelationshipType)
                Me.relationshipField = value
                Me.RaisePropertyChanged("Relationship")
            End Set
        End Property

        Public Property RelationshipDescription() As String
            Get
                Return Me.relationshipDescriptionField
            End Get

            Set(value As String)
                Me.relationshipDescriptionField = value
                Me.RaisePropertyChanged("RelationshipDescription")
            End Set
        End Property

        Public Property IndividualAddressAssocIndicator() As String
            Get
                Return Me.individualAddressAssocIndicatorField
            End Get

            Set(value As String)
                Me.individualAddressAssocIndicatorField = value
                Me.RaisePropertyChanged("IndividualAddressAssocIndicator")
            End Set
        End Property

        Public Property RelationshipType() As RelationshipTypeEnum
            Get
                Return Me.relationshipTypeField
            End Get

            Set(value As RelationshipTypeEnum)
                Me.relationshipTypeField = value
                Me.RaisePropertyChanged("RelationshipType")
            End Set
        End Property

        <XmlIgnore()>
        Public Property RelationshipTypeSpecified() As Boolean
            Get
                Return Me.relationshipTypeFieldSpecified
            End Get

            Set(value As Boolean)
                Me.relationshipTypeFieldSpecified = value
                Me.RaisePropertyChanged("RelationshipTypeSpecified")
            End Set
        End Property

        Public Property MaritalStatus() As MaritalStatusTypeEnum
            Get
                Return Me.maritalStatusField
            End Get

            Set(value As MaritalStatusTypeEnum)
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("MaritalStatus")
            End Set
        End Property

        <XmlIgnore()>
        Public Property MaritalStatusSpecified() As Boolean
            Get
                Return Me.maritalStatusFieldSpecified
            End Get

            Set(value As Boolean)
                Me.maritalStatusFieldSpecified = value
                Me.RaisePropertyChanged("MaritalStatusSpecified")
            End Set
        End Property

        Public Property EyeColor() As String
            Get
                Return Me.eyeColorField
            End Get

            Set(value As String)
                Me.eyeColorField = value
                ' EyeColor, HairColor and Race are free text. Unlike the enum-typed members, they
                ' have no Specified flag, so each is written whenever it is not Nothing.
                Me.RaisePropertyChanged("EyeColor")
            End Set
        End Property

        Public Property HairColor() As String
            Get
                Return Me.hairColorField
            End Get

            Set(value As String)
                Me.hairColorField = value
                Me.RaisePropertyChanged("HairColor")
            End Set
        End Property

        Public Property Race() As String
            Get
                Return Me.raceField
            End Get

            Set(value As String)
                Me.raceField = value
                Me.RaisePropertyChanged("Race")
            End Set
        End Property

        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get

            Set(value As String)
                Me.groupSequenceNumberField = value
                ' Because it is kept as text, sorting subjects by this value compares characters:
                ' "10" sorts before "9".
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        Public Property FieldStatusIndicator() As SubjectFieldStatusIndicator
            Get
                Return Me.fieldStatusIndicatorField
            End Get

            Set(value As SubjectFieldStatusIndicator)
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Nothing omits the Telephones wrapper, while an empty array writes an empty one.
        ''' </summary>
        <XmlArrayItem("Telephone", IsNullable:=False)>
        Public Property Telephones() As ResultTelephone()
            Get
                Return Me.telephonesField
            End Get

            Set(value As ResultTelephone())
                ' Assigning a new array raises PropertyChanged. Editing entries of the returned
                ' array raises nothing.
                Me.telephonesField = value
                Me.RaisePropertyChanged("Telephones")
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable:=False, a Nothing entry inside the array is skipped on write rather than
        ''' written as a nil element. An array of three mortgages with one Nothing produces two
        ''' Mortgage elements inside Mortgages.
        ''' </summary>
        <XmlArrayItem("Mortgage", IsNullable:=False)>
        Public Property Mortgages() As ResultMortgage()
            Get
                Return Me.mortgagesField
            End Get

            Set(value As ResultMortgage())
                Me.mortgagesField = value
                Me.RaisePropertyChanged("Mortgages")
            End Set
        End Property

        ''' <summary>
        ''' Like DOB, DOD has no Specified flag. It is always written and defaults to
        ''' 0001-01-01T00:00:00 when never set.
        ''' </summary>
        Public Property DOD() As [Date]
            Get
                Return Me.dODField
            End Get

            Set(value As [Date])
                Me.dODField = value
                ' On read, a DOD of Date.MinValue cannot be told apart from a missing element, so
                ' code comparing against Date.MinValue treats both as unset.
                Me.RaisePropertyChanged("DOD")
            End Set
        End Property

        Public Property NameAssociationIndicator() As NameAssociationIndicatorTypeEnum
            Get
                Return Me.nameAssociationIndicatorField
            End Get

            Set(value As NameAssociationIndicatorTypeEnum)
                Me.nameAssociationIndicatorField = value
                Me.RaisePropertyChanged("NameAssociationIndicator")
            End Set
        End Property

        <XmlIgnore()>
        Public Property NameAssociationIndicatorSpecified() As Boolean
            Get
                Return Me.nameAssociationIndicatorFieldSpecified
            End Get

            Set(value As Boolean)
                Me.nameAssociationIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("NameAssociationIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Address, CurrentAddress, MailingAddress and FormerAddresses are independent elements.
        ''' Nothing in this class keeps them consistent.
        ''' </summary>
        Public Property Address() As ClaimAddressType
            Get
                Return Me.addressField
            End Get

            Set(value As ClaimAddressType)
                Me.addressField = value
                ' Setting one address raises only that property's own name. A listener watching
                ' CurrentAddress hears nothing when Address changes.
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Property CurrentAddress() As ResultAddress
            Get
                Return Me.currentAddressField
            End Get

            Set(value As ResultAddress)
                Me.currentAddressField = value
                Me.RaisePropertyChanged("CurrentAddress")
            End Set
        End Property

        Public Property MailingAddress() As ResultAddress
            Get
                Return Me.mailingAddressField
            End Get

            Set(value As ResultAddress)
                Me.mailingAddressField = value
                Me.RaisePropertyChanged("MailingAddress")
            End Set
        End Property

        ''' <summary>
        ''' Items appear as FormerAddress elements inside a FormerAddresses wrapper. On read, the
        ''' serializer builds a new array sized to the items it found and assigns it through this
        ''' setter, replacing any array set earlier.
        ''' </summary>
        <XmlArrayItem("FormerAddress", IsNullable:=False)>
        Public Property FormerAddresses() As ResultAddress()
            Get
                Return Me.formerAddressesField
            End Get

            Set(value As ResultAddress())
                Me.formerAddressesField = value
                Me.RaisePropertyChanged("FormerAddresses")
            End Set
        End Property

        ''' <summary>
        ''' No item name is given, so entries are named from the item type. The neighbouring arrays
        ''' name their items explicitly.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property QualifiedResultAddresses() As QualifiedResultAddress()
            Get
                Return Me.qualifiedResultAddressesField
            End Get

            Set(value As QualifiedResultAddress())
                Me.qualifiedResultAddressesField = value
                Me.RaisePropertyChanged("QualifiedResultAddresses")
            End Set
        End Property

        ''' <summary>
        ''' The item element is named DriversLicense, matching its type name. As with the other
        ''' arrays, Nothing entries are dropped on write.
        ''' </summary>
        <XmlArrayItem("DriversLicense", IsNullable:=False)>
        Public Property DriversLicenses() As DriversLicense()
            Get
                Return Me.driversLicensesField
            End Get

            Set(value As DriversLicense())
                Me.driversLicensesField = value
                Me.RaisePropertyChanged("DriversLicenses")
            End Set
        End Property

        ''' <summary>
        ''' A single nested policy. It is not linked to the Policies list of the search dataset by
        ''' anything in this class.
        ''' </summary>
        Public Property Policy() As ResultPolicy
            Get
                Return Me.policyField
            End Get

            Set(value As ResultPolicy)
                Me.policyField = value
                Me.RaisePropertyChanged("Policy")
            End Set
        End Property

        ''' <summary>
        ''' Mapped to xs:integer, which has no fixed size. The value is kept as text rather than
        ''' converted to a fixed-width number.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property NumberOfDependents() As String
            Get
                Return Me.numberOfDependentsField
            End Get

            Set(value As String)
                Me.numberOfDependentsField = value
                ' Because the property is a String, assignment accepts any text. This class does
                ' not check the value against the integer type named on the property.
                Me.RaisePropertyChanged("NumberOfDependents")
            End Set
        End Property

        Public Property LexID() As String
            Get
                Return Me.lexIDField
            End Get

            Set(value As String)
                Me.lexIDField = value
                ' Stored and written as given. The class neither trims nor validates it.
                Me.RaisePropertyChanged("LexID")
            End Set
        End Property

        Public Property Reference() As ReferenceType
            Get
                Return Me.referenceField
            End Get

            Set(value As ReferenceType)
                Me.referenceField = value
                ' Written as a nested element when set and left out when Nothing, like the other
                ' object-typed members.
                Me.RaisePropertyChanged("Reference")
            End Set
        End Property

        ''' <summary>
        ''' This event is the INotifyPropertyChanged member, so bindings and other listeners that
        ''' know only the interface can subscribe. Every setter in the class reports through
        ''' RaisePropertyChanged into this one event.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler _
         Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Handlers run synchronously inside each setter, so an exception in a handler surfaces
        ''' from the assignment after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Visual Basic's RaiseEvent does nothing when no handler is attached, so setters
            ' behave the same with or without listeners. Because the method is Protected, a
            ' derived class can also raise notifications for names of its own members.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
