' Defines the data shapes that XmlSerializer maps to and from elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace: a policy with its coverage limits, a
' vehicle, and an additional subject with nested license and phone records. Each class keeps one
' private backing field per public property, and every setter stores the value and then raises
' PropertyChanged with the property's name, so listeners see each assignment. Nesting is by
' reference: PolicyStruct holds six LimitCoverageStruct objects, and AdditionalSubjectStruct holds
' a DriverLicenseStruct and an array of PhoneStruct. Nearly every value is plain text, and no
' member parses, checks or converts what it is given.
Imports System.Xml
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Policy-level record. XmlTypeAttribute puts its elements in the ruleplan namespace, so the
    ''' property names here are also the XML element names and must not be renamed without changing
    ''' what is sent or read. DebuggerStepThrough makes the debugger step over these accessors, so
    ''' breakpoints inside them are passed over when stepping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PolicyStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields stay Nothing until a setter runs. XmlSerializer leaves out the element
        ''' for a null reference value, so an unset policy member does not appear in the output.
        ''' </summary>
        Private carrierNameField As String

        ''' <summary>
        ''' The six coverage members all use the same three-value LimitCoverageStruct. An instance
        ''' assigned to two properties is shared, and a change through one is seen through the
        ''' other.
        ''' </summary>
        Private bILimitsField As LimitCoverageStruct

        Private pDLimitsField As LimitCoverageStruct

        Private uMLimitsField As LimitCoverageStruct

        Private medPayCoverageField As LimitCoverageStruct

        Private towingAndLaborField As LimitCoverageStruct

        Private rentalCarCoverageField As LimitCoverageStruct

        ''' <summary>
        ''' The three AdditionalField slots are free text with no fixed meaning in this code. They
        ''' are carried through to the XML unchanged.
        ''' </summary>
        Private additionalField1Field As String

        Private additionalField2Field As String

        Private additionalField3Field As String

        ''' <summary>
        ''' Same pattern as every property in this namespace: the getter returns the field as is,
        ''' and the setter assigns first and raises second. This order lets a handler that reads
        ''' CarrierName during the event see the new value.
        ''' </summary>
        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set
                Me.carrierNameField = value
                ' The string passed here must match the property name exactly, because binding
                ' code uses it to find the changed property. Renaming the property without
                ' updating this literal leaves listeners watching a name that never fires.
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        ''' <summary>
        ''' Returns the live LimitCoverageStruct rather than a copy. Changing its fields raises that
        ''' object's own PropertyChanged, not this policy's, so subscribers to the policy only hear
        ''' about whole-object replacement.
        ''' </summary>
        Public Property BILimits() As LimitCoverageStruct
            Get
                Return Me.bILimitsField
            End Get
            Set
                Me.bILimitsField = value
                Me.RaisePropertyChanged("BILimits")
            End Set
        End Property

        Public Property PDLimits() As LimitCoverageStruct
            Get
                Return Me.pDLimitsField
            End Get
            Set
                Me.pDLimitsField = value
                Me.RaisePropertyChanged("PDLimits")
            End Set
        End Property

        Public Property UMLimits() As LimitCoverageStruct
            Get
                Return Me.uMLimitsField
            End Get
            Set
                Me.uMLimitsField = value
                Me.RaisePropertyChanged("UMLimits")
            End Set
        End Property

        Public Property MedPayCoverage() As LimitCoverageStruct
            Get
                Return Me.medPayCoverageField
            End Get
            Set
                Me.medPayCoverageField = value
                Me.RaisePropertyChanged("MedPayCoverage")
            End Set
        End Property

        Public Property TowingAndLabor() As LimitCoverageStruct
            Get
                Return Me.towingAndLaborField
            End Get
            Set
                Me.towingAndLaborField = value
                Me.RaisePropertyChanged("TowingAndLabor")
            End Set
        End Property

        Public Property RentalCarCoverage() As LimitCoverageStruct
            Get
                Return Me.rentalCarCoverageField
            End Get
            Set
                Me.rentalCarCoverageField = value
                Me.RaisePropertyChanged("RentalCarCoverage")
            End Set
        End Property

        Public Property AdditionalField1() As String
            Get
                Return Me.additionalField1Field
            End Get
            Set
                Me.additionalField1Field = value
                Me.RaisePropertyChanged("AdditionalField1")
            End Set
        End Property

        Public Property AdditionalField2() As String
            Get
                Return Me.additionalField2Field
            End Get
            Set
                Me.additionalField2Field = value
                Me.RaisePropertyChanged("AdditionalField2")
            End Set
        End Property

        Public Property AdditionalField3() As String
            Get
                Return Me.additionalField3Field
            End Get
            Set
                Me.additionalField3Field = value
                Me.RaisePropertyChanged("AdditionalField3")
            End Set
        End Property

        ''' <summary>
        ''' Explicit declaration of the INotifyPropertyChanged event. No handlers are attached by
        ''' this code; consumers subscribe with AddHandler or WithEvents.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by every setter in the class. Protected so a subclass can raise the notification
        ''' for a name of its choosing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work the same with
            ' or without subscribers. The event fires even when the new value equals the old one,
            ' because no comparison is made.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One coverage's limits, kept as three independent strings. Nothing enforces which of them is
    ''' filled, so a caller may set an individual and occurrence pair, a single CSL value, or any
    ''' mix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LimitCoverageStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Limits are text, not numbers, so values such as "100" or "100000" pass through exactly
        ''' as supplied. Any arithmetic has to be done by the caller after parsing.
        ''' </summary>
        Private indivLimitField As String

        Private occLimitField As String

        ''' <summary>
        ''' CSLLimit sits alongside the split limits with no rule tying them together. Setting one
        ''' does not clear the others.
        ''' </summary>
        Private cSLLimitField As String

        ''' <summary>
        ''' Follows the same store-then-notify setter pattern as PolicyStruct.
        ''' </summary>
        Public Property IndivLimit() As String
            Get
                Return Me.indivLimitField
            End Get
            Set
                Me.indivLimitField = value
                Me.RaisePropertyChanged("IndivLimit")
            End Set
        End Property

        Public Property OccLimit() As String
            Get
                Return Me.occLimitField
            End Get
            Set
                Me.occLimitField = value
                Me.RaisePropertyChanged("OccLimit")
            End Set
        End Property

        Public Property CSLLimit() As String
            Get
                Return Me.cSLLimitField
            End Get
            Set
                Me.cSLLimitField = value
                Me.RaisePropertyChanged("CSLLimit")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event. A listener on a PolicyStruct does not receive
        ''' notifications from the LimitCoverageStruct objects it holds.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises PropertyChanged with this instance as sender, which lets one handler tell several
        ''' limit objects apart.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Vehicle record sent alongside the policy. Every member is a string, including Year,
    ''' EstimatedMileage and the deductibles, so empty or non-numeric text is accepted without
    ''' error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VehicleStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' VIN text is stored as given. Nothing here checks its length or characters.
        ''' </summary>
        Private vINField As String

        Private makeField As String

        Private modelField As String

        Private subModelField As String

        ''' <summary>
        ''' Year is held as a string. For example, "2015" and "15" are both accepted and serialized
        ''' literally.
        ''' </summary>
        Private yearField As String

        Private primaryUseField As String

        Private primaryDriverField As String

        Private estimatedMileageField As String

        Private ownershipStatusField As String

        Private compDeductibleField As String

        Private collisionDeductibleField As String

        Private additionalField1Field As String

        Private additionalField2Field As String

        Private additionalField3Field As String

        ''' <summary>
        ''' Setting VIN raises PropertyChanged("VIN"), matching the serialized element name.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property

        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        Public Property SubModel() As String
            Get
                Return Me.subModelField
            End Get
            Set
                Me.subModelField = value
                Me.RaisePropertyChanged("SubModel")
            End Set
        End Property

        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property

        Public Property PrimaryUse() As String
            Get
                Return Me.primaryUseField
            End Get
            Set
                Me.primaryUseField = value
                Me.RaisePropertyChanged("PrimaryUse")
            End Set
        End Property

        ''' <summary>
        ''' PrimaryDriver is free text. The code does not tie it to any AdditionalSubjectStruct.
        ''' </summary>
        Public Property PrimaryDriver() As String
            Get
                Return Me.primaryDriverField
            End Get
            Set
                Me.primaryDriverField = value
                Me.RaisePropertyChanged("PrimaryDriver")
            End Set
        End Property

        ''' <summary>
        ''' Mileage stays text. A caller comparing mileages must convert it first, since string
        ''' order puts "9000" after "12000".
        ''' </summary>
        Public Property EstimatedMileage() As String
            Get
                Return Me.estimatedMileageField
            End Get
            Set
                Me.estimatedMileageField = value
                Me.RaisePropertyChanged("EstimatedMileage")
            End Set
        End Property

        Public Property OwnershipStatus() As String
            Get
                Return Me.ownershipStatusField
            End Get
            Set
                Me.ownershipStatusField = value
                Me.RaisePropertyChanged("OwnershipStatus")
            End Set
        End Property

        ''' <summary>
        ''' The two deductibles are separate strings. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property CompDeductible() As String
            Get
                Return Me.compDeductibleField
            End Get
            Set
                Me.compDeductibleField = value
                Me.RaisePropertyChanged("CompDeductible")
            End Set
        End Property

        Public Property CollisionDeductible() As String
            Get
                Return Me.collisionDeductibleField
            End Get
            Set
                Me.collisionDeductibleField = value
                Me.RaisePropertyChanged("CollisionDeductible")
            End Set
        End Property

        ''' <summary>
        ''' Same free-text AdditionalField slots as on PolicyStruct, each serialized under its own
        ''' name.
        ''' </summary>
        Public Property AdditionalField1() As String
            Get
                Return Me.additionalField1Field
            End Get
            Set
                Me.additionalField1Field = value
                Me.RaisePropertyChanged("AdditionalField1")
            End Set
        End Property

        Public Property AdditionalField2() As String
            Get
                Return Me.additionalField2Field
            End Get
            Set
                Me.additionalField2Field = value
                Me.RaisePropertyChanged("AdditionalField2")
            End Set
        End Property

        Public Property AdditionalField3() As String
            Get
                Return Me.additionalField3Field
            End Get
            Set
                Me.additionalField3Field = value
                Me.RaisePropertyChanged("AdditionalField3")
            End Set
        End Property

        ''' <summary>
        ''' Per-instance event, independent of the policy's event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A person tied to the request besides the main target. It combines types defined elsewhere
    ''' (Name, AddressType, Date) with nested license and phone records and many free-text
    ''' attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AdditionalSubjectStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Name and AddressType are types from elsewhere in the namespace. They are stored by
        ''' reference and serialized as nested elements.
        ''' </summary>
        Private nameField As Name

        Private addressField As AddressType

        ''' <summary>
        ''' The brackets make Date an escaped identifier, so this refers to a type named Date rather
        ''' than the Visual Basic Date keyword type.
        ''' </summary>
        Private dOBField As [Date]

        Private driverLicenseField As DriverLicenseStruct

        ''' <summary>
        ''' SSN is held and serialized as plain text with no masking or format check here.
        ''' </summary>
        Private sSNField As String

        ''' <summary>
        ''' Array of phones. Nothing is created by default, so the field stays Nothing until a
        ''' caller assigns an array.
        ''' </summary>
        Private phonesField() As PhoneStruct

        Private emailField As String

        ''' <summary>
        ''' Age is a string kept separately from DOB. Nothing derives one from the other or checks
        ''' that they agree.
        ''' </summary>
        Private ageField As String

        Private genderField As String

        ''' <summary>
        ''' The field and property spelling is used as is, because the element name sent on the wire
        ''' comes from the property name.
        ''' </summary>
        Private martialStatusField As String

        Private currentlyInsuredField As String

        Private yearsContinuousCoverageField As String

        Private yearsLicensedField As String

        Private occupationField As String

        Private educationField As String

        Private incidentInformationField As String

        Private additionalField1Field As String

        Private additionalField2Field As String

        Private additionalFIeld3Field As String

        Private relationToTargetField As String

        ''' <summary>
        ''' Store-then-notify setter. Notification is for replacing the Name object only.
        ''' </summary>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        ''' <summary>
        ''' Holds whatever Date instance is assigned. Nothing validates it.
        ''' </summary>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        Public Property DriverLicense() As DriverLicenseStruct
            Get
                Return Me.driverLicenseField
            End Get
            Set
                Me.driverLicenseField = value
                Me.RaisePropertyChanged("DriverLicense")
            End Set
        End Property

        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        ''' <summary>
        ''' XmlArrayItemAttribute wraps the array in a Phones element with one Phone child per
        ''' entry. Because IsNullable is False, a null entry is written as nothing rather than as an
        ''' xsi:nil element. For example, an array of two phones with a Nothing in the middle
        ''' serializes as two Phone elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Phone", IsNullable:=false)>  _
        Public Property Phones() As PhoneStruct()
            Get
                Return Me.phonesField
            End Get
            Set
                ' The array reference is stored, not copied. Replacing an element in the caller's
                ' array changes this object without raising PropertyChanged.
                Me.phonesField = value
                Me.RaisePropertyChanged("Phones")
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property

        Public Property Age() As String
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        ''' <summary>
        ''' Notifies under the same spelling as the property, so listeners must use "MartialStatus".
        ''' </summary>
        Public Property MartialStatus() As String
            Get
                Return Me.martialStatusField
            End Get
            Set
                Me.martialStatusField = value
                Me.RaisePropertyChanged("MartialStatus")
            End Set
        End Property

        Public Property CurrentlyInsured() As String
            Get
                Return Me.currentlyInsuredField
            End Get
            Set
                Me.currentlyInsuredField = value
                Me.RaisePropertyChanged("CurrentlyInsured")
            End Set
        End Property

        ''' <summary>
        ''' Years values are text. For example, "3" and "three" are both accepted.
        ''' </summary>
        Public Property YearsContinuousCoverage() As String
            Get
                Return Me.yearsContinuousCoverageField
            End Get
            Set
                Me.yearsContinuousCoverageField = value
                Me.RaisePropertyChanged("YearsContinuousCoverage")
            End Set
        End Property

        Public Property YearsLicensed() As String
            Get
                Return Me.yearsLicensedField
            End Get
            Set
                Me.yearsLicensedField = value
                Me.RaisePropertyChanged("YearsLicensed")
            End Set
        End Property

        Public Property Occupation() As String
            Get
                Return Me.occupationField
            End Get
            Set
                Me.occupationField = value
                Me.RaisePropertyChanged("Occupation")
            End Set
        End Property

        Public Property Education() As String
            Get
                Return Me.educationField
            End Get
            Set
                Me.educationField = value
                Me.RaisePropertyChanged("Education")
            End Set
        End Property

        ''' <summary>
        ''' A single free-text field. This type gives it no inner structure.
        ''' </summary>
        Public Property IncidentInformation() As String
            Get
                Return Me.incidentInformationField
            End Get
            Set
                Me.incidentInformationField = value
                Me.RaisePropertyChanged("IncidentInformation")
            End Set
        End Property

        Public Property AdditionalField1() As String
            Get
                Return Me.additionalField1Field
            End Get
            Set
                Me.additionalField1Field = value
                Me.RaisePropertyChanged("AdditionalField1")
            End Set
        End Property

        Public Property AdditionalField2() As String
            Get
                Return Me.additionalField2Field
            End Get
            Set
                Me.additionalField2Field = value
                Me.RaisePropertyChanged("AdditionalField2")
            End Set
        End Property

        ''' <summary>
        ''' Keep this name paired with the literal in the setter below, since listeners and the
        ''' serializer both use it.
        ''' </summary>
        Public Property AdditionalFIeld3() As String
            Get
                Return Me.additionalFIeld3Field
            End Get
            Set
                Me.additionalFIeld3Field = value
                ' The literal repeats the property's mixed casing exactly, which makes the
                ' notification match the property.
                Me.RaisePropertyChanged("AdditionalFIeld3")
            End Set
        End Property

        ''' <summary>
        ''' Free text relating this subject to the target. No allowed values are enforced here.
        ''' </summary>
        Public Property RelationToTarget() As String
            Get
                Return Me.relationToTargetField
            End Get
            Set
                Me.relationToTargetField = value
                Me.RaisePropertyChanged("RelationToTarget")
            End Set
        End Property

        ''' <summary>
        ''' Per-instance event for this subject only. Changes inside DriverLicense or Phones entries
        ''' do not surface here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One phone entry, serialized as a Phone element inside the Phones wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhoneStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Number and type are independent strings. An entry may have either one without the other.
        ''' </summary>
        Private phoneNumberField As String

        Private phoneTypeField As String

        ''' <summary>
        ''' Store-then-notify setter, like the rest of the namespace.
        ''' </summary>
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property

        Public Property PhoneType() As String
            Get
                Return Me.phoneTypeField
            End Get
            Set
                Me.phoneTypeField = value
                Me.RaisePropertyChanged("PhoneType")
            End Set
        End Property

        ''' <summary>
        ''' Each phone raises its own event, so watching a whole list means subscribing to every
        ''' entry.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Driver license record nested under AdditionalSubjectStruct.DriverLicense.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class DriverLicenseStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' License number, state and status are plain text with no format or code-list checks.
        ''' </summary>
        Private dLNumberField As String

        Private dLStateField As String

        Private dLStatusField As String

        ''' <summary>
        ''' Raises PropertyChanged("DLNumber") after storing the value, so handlers read the new
        ''' number.
        ''' </summary>
        Public Property DLNumber() As String
            Get
                Return Me.dLNumberField
            End Get
            Set
                Me.dLNumberField = value
                Me.RaisePropertyChanged("DLNumber")
            End Set
        End Property

        Public Property DLState() As String
            Get
                Return Me.dLStateField
            End Get
            Set
                Me.dLStateField = value
                Me.RaisePropertyChanged("DLState")
            End Set
        End Property

        Public Property DLStatus() As String
            Get
                Return Me.dLStatusField
            End Get
            Set
                Me.dLStatusField = value
                Me.RaisePropertyChanged("DLStatus")
            End Set
        End Property

        ''' <summary>
        ''' Per-instance event, independent of the owning subject's event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this license object, so a handler can tell which license changed when
            ' several are watched.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
