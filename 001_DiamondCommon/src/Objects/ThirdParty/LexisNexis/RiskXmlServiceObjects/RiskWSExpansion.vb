' Declares data classes that XmlSerializer maps to and from elements in the XML namespace named by
' each class's XmlType attribute. They hold criminal, professional-license, weapon-permit,
' hunting/fishing-license and aircraft records, plus a result class that groups a summary, an
' individual, transaction details and a formatted report. Each class keeps values in private
' backing fields behind read-write properties. Every setter stores the value, then raises
' PropertyChanged with the property's name, so bound views see each assignment. Optional Integer
' and Boolean members are paired with an XmlIgnore'd Specified flag that the serializer reads
' before writing and sets while reading; assigning the value never sets that flag.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

#Region "Compatibility Objects"

    ''' <summary>
    ''' Serializable allows runtime serialization of instances, and DebuggerStepThrough makes the
    ''' debugger step over these accessors. XmlType places the type's content in the service
    ''' namespace. With no XmlElement attributes, element names are taken from the property names as
    ''' written.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCriminalSummary
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer defaults to 0, so without its flag a zero count and a missing count look the
        ''' same after reading.
        ''' </summary>
        Private countField As Integer
        ''' <summary>
        ''' Starts False on a new instance, so Count is left out of the XML until a caller sets this
        ''' True.
        ''' </summary>
        Private countFieldSpecified As Boolean
        ''' <summary>
        ''' Has the same default-zero issue as countField and relies on its own flag rather than
        ''' sharing one with Count.
        ''' </summary>
        Private felonyCountField As Integer
        Private felonyCountFieldSpecified As Boolean
        ''' <summary>
        ''' No Specified companion exists, so an unset date keeps Date.MinValue and is still
        ''' serialized with that value.
        ''' </summary>
        Private offenseDateField As [Date]
        ''' <summary>
        ''' As a reference type, Nothing here means XmlSerializer writes no element, so no flag is
        ''' needed.
        ''' </summary>
        Private typeField As String
        Private probationStatusField As String

        ''' <summary>
        ''' Leaves strings Nothing, numbers 0, dates at Date.MinValue and flags False. XmlSerializer
        ''' needs this public parameterless constructor to create instances while reading.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The setter does not touch CountSpecified. For example, Count = 3 with CountSpecified
        ''' still False writes no Count element at all.
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return Me.countField
            End Get
            Set(value As Integer)
                Me.countField = value
                ' The literal must match the property name exactly; a rename that misses it would
                ' notify listeners of a name no property has.
                Me.RaisePropertyChanged("Count")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the CountSpecified naming still
        ''' ties it to Count. When reading, the serializer sets it True only if a Count element was
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property CountSpecified() As Boolean
            Get
                Return Me.countFieldSpecified
            End Get
            Set(value As Boolean)
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' FelonyCount is stored independently of Count, and no code here keeps the two values
        ''' consistent with each other.
        ''' </summary>
        Public Property FelonyCount() As Integer
            Get
                Return Me.felonyCountField
            End Get
            Set(value As Integer)
                Me.felonyCountField = value
                Me.RaisePropertyChanged("FelonyCount")
            End Set
        End Property

        ''' <summary>
        ''' It follows the same pairing as CountSpecified. Both FelonyCount and this flag must be
        ''' set for the value to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property FelonyCountSpecified() As Boolean
            Get
                Return Me.felonyCountFieldSpecified
            End Get
            Set(value As Boolean)
                Me.felonyCountFieldSpecified = value
                Me.RaisePropertyChanged("FelonyCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Without a presence flag, callers cannot tell a read record that lacked this element from
        ''' one holding Date.MinValue.
        ''' </summary>
        Public Property OffenseDate() As [Date]
            Get
                Return Me.offenseDateField
            End Get
            Set(value As [Date])
                Me.offenseDateField = value
                Me.RaisePropertyChanged("OffenseDate")
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the Type keyword. Both the XML element and the name passed to
        ''' RaisePropertyChanged are plain Type.
        ''' </summary>
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set(value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        Public Property ProbationStatus() As String
            Get
                Return Me.probationStatusField
            End Get
            Set(value As String)
                Me.probationStatusField = value
                Me.RaisePropertyChanged("ProbationStatus")
            End Set
        End Property

        ''' <summary>
        ''' One event serves all properties of the instance. Handlers get the instance as sender and
        ''' the changed property's name in e.PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. It fires on every assignment, even
        ''' when the new value equals the old one, and runs handlers synchronously before the setter
        ''' returns. Protected lets subclasses raise the event for members they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a license summary: an optional count guarded by a flag, a free-text status, and an
    ''' issue date with no presence flag.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsProfLicSummary
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Defaults to 0, so only countFieldSpecified separates a real zero from an absent count.
        ''' </summary>
        Private countField As Integer
        ''' <summary>
        ''' It must be True for Count to be written, and it is set True on reading only when the
        ''' element exists.
        ''' </summary>
        Private countFieldSpecified As Boolean
        Private licenseStatusField As String
        ''' <summary>
        ''' Stays Date.MinValue when never assigned, and it is serialized even then because it has
        ''' no flag.
        ''' </summary>
        Private issueDateField As [Date]

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Assigning a count here leaves CountSpecified unchanged, so callers building a request
        ''' must set both properties.
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return Me.countField
            End Get
            Set(value As Integer)
                Me.countField = value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property

        ''' <summary>
        ''' This flag is kept out of the XML by XmlIgnore but still pairs with Count through the
        ''' Specified naming convention.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property CountSpecified() As Boolean
            Get
                Return Me.countFieldSpecified
            End Get
            Set(value As Boolean)
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The status is kept exactly as text as received. No list of allowed values is checked
        ''' here.
        ''' </summary>
        Public Property LicenseStatus() As String
            Get
                Return Me.licenseStatusField
            End Get
            Set(value As String)
                Me.licenseStatusField = value
                Me.RaisePropertyChanged("LicenseStatus")
            End Set
        End Property

        ''' <summary>
        ''' Assigning this date raises IssueDate on every set, including repeated assignments of the
        ''' same value.
        ''' </summary>
        Public Property IssueDate() As [Date]
            Get
                Return Me.issueDateField
            End Get
            Set(value As [Date])
                Me.issueDateField = value
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' It works the same way as in the other classes: no-op without handlers and synchronous
        ''' when handlers exist.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups the parts of one result response. Every member is a reference, so a part left Nothing
    ''' is omitted on write and stays Nothing after a read that lacked it.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsLifeEIRV2Result
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The object is held by reference, so changes made through another reference to it are
        ''' visible here without any notification.
        ''' </summary>
        Private summaryField As InsBPSV2Summary
        Private individualField As InsBPSReportIndividualV2Type
        ''' <summary>
        ''' The Ex suffix appears in the field, the property and therefore the XML element name.
        ''' </summary>
        Private transactionDetailsExField As TransactionDetailsV2Ex
        Private formattedReportField As FormattedReportInfo

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Assigning replaces the reference and raises Summary only. Edits made later inside the
        ''' assigned object raise that object's own event, if it has one, and nothing on this
        ''' wrapper.
        ''' </summary>
        Public Property Summary() As InsBPSV2Summary
            Get
                Return Me.summaryField
            End Get
            Set(value As InsBPSV2Summary)
                Me.summaryField = value
                Me.RaisePropertyChanged("Summary")
            End Set
        End Property

        ''' <summary>
        ''' Setting this to Nothing clears it, and the element is then dropped from serialized
        ''' output.
        ''' </summary>
        Public Property Individual() As InsBPSReportIndividualV2Type
            Get
                Return Me.individualField
            End Get
            Set(value As InsBPSReportIndividualV2Type)
                Me.individualField = value
                Me.RaisePropertyChanged("Individual")
            End Set
        End Property

        ''' <summary>
        ''' The element name written is TransactionDetailsEx, taken from this property's name.
        ''' </summary>
        Public Property TransactionDetailsEx() As TransactionDetailsV2Ex
            Get
                Return Me.transactionDetailsExField
            End Get
            Set(value As TransactionDetailsV2Ex)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        ''' <summary>
        ''' It holds the report in whatever form FormattedReportInfo defines. This class neither
        ''' builds nor reads it.
        ''' </summary>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set(value As FormattedReportInfo)
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The Summary, Individual, TransactionDetailsEx and FormattedReport setters all route
        ''' through here with their own names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one weapon-permit record: identity and demographic text, a nested permit, name and
    ''' address objects, and a birth date. Only DOB is a value type, and it has no presence flag.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class WeaponRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' StateCode and StateName are stored separately, and nothing here derives one from the
        ''' other or checks that they agree.
        ''' </summary>
        Private stateCodeField As String
        Private stateNameField As String
        Private occupationField As String
        Private sexField As String
        ''' <summary>
        ''' Kept as a string exactly as given. No format or length is checked on set, and any
        ''' leading zeros are preserved.
        ''' </summary>
        Private sSNField As String
        ''' <summary>
        ''' It is a plain string with no uniqueness enforced by this class.
        ''' </summary>
        Private uniqueIdField As String
        Private raceField As String
        ''' <summary>
        ''' Nothing means no Permit element is written. The nested object's fields are serialized by
        ''' its own class's rules.
        ''' </summary>
        Private permitField As CCWPermit
        ''' <summary>
        ''' An unset birth date stays Date.MinValue and is written, since no DOBSpecified exists.
        ''' </summary>
        Private dOBField As [Date]
        Private nameField As Name
        ''' <summary>
        ''' The record is held by reference and is left out of the XML when Nothing.
        ''' </summary>
        Private addressField As AddressType

        Public Sub New()
        End Sub

        Public Property StateCode() As String
            Get
                Return Me.stateCodeField
            End Get
            Set(value As String)
                Me.stateCodeField = value
                Me.RaisePropertyChanged("StateCode")
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return Me.stateNameField
            End Get
            Set(value As String)
                Me.stateNameField = value
                Me.RaisePropertyChanged("StateName")
            End Set
        End Property

        Public Property Occupation() As String
            Get
                Return Me.occupationField
            End Get
            Set(value As String)
                Me.occupationField = value
                Me.RaisePropertyChanged("Occupation")
            End Set
        End Property

        Public Property Sex() As String
            Get
                Return Me.sexField
            End Get
            Set(value As String)
                Me.sexField = value
                Me.RaisePropertyChanged("Sex")
            End Set
        End Property

        ''' <summary>
        ''' Assignments raise SSN like any other property, so listeners bound to this event receive
        ''' the change notification.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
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

        Public Property Race() As String
            Get
                Return Me.raceField
            End Get
            Set(value As String)
                Me.raceField = value
                Me.RaisePropertyChanged("Race")
            End Set
        End Property

        ''' <summary>
        ''' Replacing the permit object raises Permit. Changes inside the existing permit do not
        ''' raise it here.
        ''' </summary>
        Public Property Permit() As CCWPermit
            Get
                Return Me.permitField
            End Get
            Set(value As CCWPermit)
                Me.permitField = value
                Me.RaisePropertyChanged("Permit")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as an XML dateTime value, including a Date.MinValue default when the record
        ''' never set it.
        ''' </summary>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set(value As [Date])
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        ''' <summary>
        ''' The property and its type share the name Name, so the element written is Name, with
        ''' content laid out by that type.
        ''' </summary>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in WeaponRecord calls this once after storing its value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one hunting or fishing license record. It has a home address and a separate
    ''' mailing address, two dates without flags, and text identity fields. AlsoFound is the only
    ''' member with a Specified flag.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class HuntFishRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Boolean defaults to False, so without its flag a stored False and an absent element
        ''' cannot be told apart.
        ''' </summary>
        Private alsoFoundField As Boolean
        ''' <summary>
        ''' It must be True for AlsoFound to be written, whether AlsoFound is True or False.
        ''' </summary>
        Private alsoFoundFieldSpecified As Boolean
        Private nameField As Name
        Private addressField As AddressType
        ''' <summary>
        ''' Kept independently of addressField. Neither is copied from the other, so both can differ
        ''' or either can be Nothing.
        ''' </summary>
        Private mailAddressField As AddressType
        ''' <summary>
        ''' Without a presence flag, Date.MinValue is written when no license date was assigned.
        ''' </summary>
        Private licenseDateField As [Date]
        Private dOBField As [Date]
        ''' <summary>
        ''' Text rather than a number, so letters and leading zeros in license numbers survive round
        ''' trips.
        ''' </summary>
        Private licenseNumberField As String
        Private licenseTypeField As String
        ''' <summary>
        ''' LicenseState and HomeState are separate strings, and no code here compares them.
        ''' </summary>
        Private licenseStateField As String
        Private homeStateField As String
        Private occupationField As String
        Private sexField As String
        Private sSNField As String
        Private uniqueIdField As String
        Private raceField As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Setting True or False leaves AlsoFoundSpecified alone. Assigning True alone still writes
        ''' nothing until the flag is set.
        ''' </summary>
        Public Property AlsoFound() As Boolean
            Get
                Return Me.alsoFoundField
            End Get
            Set(value As Boolean)
                Me.alsoFoundField = value
                Me.RaisePropertyChanged("AlsoFound")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this out of the XML, and the serializer sets it while reading only when
        ''' AlsoFound appears.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property AlsoFoundSpecified() As Boolean
            Get
                Return Me.alsoFoundFieldSpecified
            End Get
            Set(value As Boolean)
                Me.alsoFoundFieldSpecified = value
                Me.RaisePropertyChanged("AlsoFoundSpecified")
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

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        ''' <summary>
        ''' Assigning a mailing address raises MailAddress only, even if the same object is also
        ''' assigned to Address.
        ''' </summary>
        Public Property MailAddress() As AddressType
            Get
                Return Me.mailAddressField
            End Get
            Set(value As AddressType)
                Me.mailAddressField = value
                Me.RaisePropertyChanged("MailAddress")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as dateTime. Readers cannot tell an unset value from a real Date.MinValue.
        ''' </summary>
        Public Property LicenseDate() As [Date]
            Get
                Return Me.licenseDateField
            End Get
            Set(value As [Date])
                Me.licenseDateField = value
                Me.RaisePropertyChanged("LicenseDate")
            End Set
        End Property

        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set(value As [Date])
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        ''' <summary>
        ''' Stored without trimming or validation, exactly as assigned or read.
        ''' </summary>
        Public Property LicenseNumber() As String
            Get
                Return Me.licenseNumberField
            End Get
            Set(value As String)
                Me.licenseNumberField = value
                Me.RaisePropertyChanged("LicenseNumber")
            End Set
        End Property

        Public Property LicenseType() As String
            Get
                Return Me.licenseTypeField
            End Get
            Set(value As String)
                Me.licenseTypeField = value
                Me.RaisePropertyChanged("LicenseType")
            End Set
        End Property

        Public Property LicenseState() As String
            Get
                Return Me.licenseStateField
            End Get
            Set(value As String)
                Me.licenseStateField = value
                Me.RaisePropertyChanged("LicenseState")
            End Set
        End Property

        Public Property HomeState() As String
            Get
                Return Me.homeStateField
            End Get
            Set(value As String)
                Me.homeStateField = value
                Me.RaisePropertyChanged("HomeState")
            End Set
        End Property

        Public Property Occupation() As String
            Get
                Return Me.occupationField
            End Get
            Set(value As String)
                Me.occupationField = value
                Me.RaisePropertyChanged("Occupation")
            End Set
        End Property

        Public Property Sex() As String
            Get
                Return Me.sexField
            End Get
            Set(value As String)
                Me.sexField = value
                Me.RaisePropertyChanged("Sex")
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

        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set(value As String)
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by all sixteen setters of HuntFishRecord, each passing its own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds engine details entirely as strings, including Horsepower and FuelConsumption. Nothing
    ''' here parses them, and none needs a presence flag.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AircraftReportEngine
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing means no ManufacturerName element. Empty text is still written as an empty
        ''' element.
        ''' </summary>
        Private manufacturerNameField As String
        Private modelNameField As String
        ''' <summary>
        ''' Kept as text, so any units or non-numeric content arrive unchanged. Code that needs a
        ''' number must parse it and handle failures.
        ''' </summary>
        Private horsepowerField As String
        ''' <summary>
        ''' Like horsepowerField, this is free text. Nothing here converts it or checks it.
        ''' </summary>
        Private fuelConsumptionField As String

        Public Sub New()
        End Sub

        Public Property ManufacturerName() As String
            Get
                Return Me.manufacturerNameField
            End Get
            Set(value As String)
                Me.manufacturerNameField = value
                Me.RaisePropertyChanged("ManufacturerName")
            End Set
        End Property

        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(value As String)
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property

        ''' <summary>
        ''' A numeric-looking value such as "180" is stored as the string, and listeners receive
        ''' Horsepower on each set.
        ''' </summary>
        Public Property Horsepower() As String
            Get
                Return Me.horsepowerField
            End Get
            Set(value As String)
                Me.horsepowerField = value
                Me.RaisePropertyChanged("Horsepower")
            End Set
        End Property

        Public Property FuelConsumption() As String
            Get
                Return Me.fuelConsumptionField
            End Get
            Set(value As String)
                Me.fuelConsumptionField = value
                Me.RaisePropertyChanged("FuelConsumption")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised for each of the four string properties, with no comparison against the previous
        ''' value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds aircraft details. ManufactureYear, Engines and Seats are Integers, each with a
    ''' Specified flag. Weight, CruisingSpeed and the descriptive fields are strings that need no
    ''' flag.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategory("code"),
     System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AircraftReportAircraft
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept separately from the engine's ManufacturerName. The airframe and engine makers are
        ''' stored on different objects.
        ''' </summary>
        Private manufacturerNameField As String
        Private modelNameField As String
        Private modelCodeField As String
        Private serialNumberField As String
        ''' <summary>
        ''' Defaults to 0 until assigned. Only manufactureYearFieldSpecified shows whether a year
        ''' was supplied.
        ''' </summary>
        Private manufactureYearField As Integer
        ''' <summary>
        ''' False by default, so a year assigned without also setting this flag is not serialized.
        ''' </summary>
        Private manufactureYearFieldSpecified As Boolean
        Private aircraftTypeField As String
        Private engineTypeField As String
        ''' <summary>
        ''' Defaults to 0. It is a plain count, with no link to any list of engine objects.
        ''' </summary>
        Private enginesField As Integer
        ''' <summary>
        ''' It must be set True alongside Engines for the engine count to reach the XML.
        ''' </summary>
        Private enginesFieldSpecified As Boolean
        ''' <summary>
        ''' Defaults to 0, so a genuine zero is only distinguishable from absence through
        ''' seatsFieldSpecified.
        ''' </summary>
        Private seatsField As Integer
        Private seatsFieldSpecified As Boolean
        Private categoryField As String
        Private certificationField As String
        ''' <summary>
        ''' Text rather than a number, so units and formatting are kept exactly as supplied.
        ''' </summary>
        Private weightField As String
        Private cruisingSpeedField As String

        Public Sub New()
        End Sub

        Public Property ManufacturerName() As String
            Get
                Return Me.manufacturerNameField
            End Get
            Set(value As String)
                Me.manufacturerNameField = value
                Me.RaisePropertyChanged("ManufacturerName")
            End Set
        End Property

        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(value As String)
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property

        Public Property ModelCode() As String
            Get
                Return Me.modelCodeField
            End Get
            Set(value As String)
                Me.modelCodeField = value
                Me.RaisePropertyChanged("ModelCode")
            End Set
        End Property

        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set(value As String)
                Me.serialNumberField = value
                Me.RaisePropertyChanged("SerialNumber")
            End Set
        End Property

        ''' <summary>
        ''' For example, ManufactureYear = 1998 alone writes nothing. Setting
        ''' ManufactureYearSpecified = True as well emits the element.
        ''' </summary>
        Public Property ManufactureYear() As Integer
            Get
                Return Me.manufactureYearField
            End Get
            Set(value As Integer)
                Me.manufactureYearField = value
                Me.RaisePropertyChanged("ManufactureYear")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore excludes the flag from the XML, and reading a ManufactureYear element sets it
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property ManufactureYearSpecified() As Boolean
            Get
                Return Me.manufactureYearFieldSpecified
            End Get
            Set(value As Boolean)
                Me.manufactureYearFieldSpecified = value
                Me.RaisePropertyChanged("ManufactureYearSpecified")
            End Set
        End Property

        Public Property AircraftType() As String
            Get
                Return Me.aircraftTypeField
            End Get
            Set(value As String)
                Me.aircraftTypeField = value
                Me.RaisePropertyChanged("AircraftType")
            End Set
        End Property

        Public Property EngineType() As String
            Get
                Return Me.engineTypeField
            End Get
            Set(value As String)
                Me.engineTypeField = value
                Me.RaisePropertyChanged("EngineType")
            End Set
        End Property

        ''' <summary>
        ''' The setter leaves EnginesSpecified unchanged, so set both when building an instance by
        ''' hand.
        ''' </summary>
        Public Property Engines() As Integer
            Get
                Return Me.enginesField
            End Get
            Set(value As Integer)
                Me.enginesField = value
                Me.RaisePropertyChanged("Engines")
            End Set
        End Property

        ''' <summary>
        ''' When False, Engines is skipped on write even if it holds a non-zero value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property EnginesSpecified() As Boolean
            Get
                Return Me.enginesFieldSpecified
            End Get
            Set(value As Boolean)
                Me.enginesFieldSpecified = value
                Me.RaisePropertyChanged("EnginesSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Negative or zero values are accepted unchanged, since no range check is applied.
        ''' </summary>
        Public Property Seats() As Integer
            Get
                Return Me.seatsField
            End Get
            Set(value As Integer)
                Me.seatsField = value
                Me.RaisePropertyChanged("Seats")
            End Set
        End Property

        ''' <summary>
        ''' Reading an XML document without Seats leaves this False and Seats at 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property SeatsSpecified() As Boolean
            Get
                Return Me.seatsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.seatsFieldSpecified = value
                Me.RaisePropertyChanged("SeatsSpecified")
            End Set
        End Property

        Public Property Category() As String
            Get
                Return Me.categoryField
            End Get
            Set(value As String)
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property

        Public Property Certification() As String
            Get
                Return Me.certificationField
            End Get
            Set(value As String)
                Me.certificationField = value
                Me.RaisePropertyChanged("Certification")
            End Set
        End Property

        ''' <summary>
        ''' Free-text weight. Callers comparing weights must parse it themselves.
        ''' </summary>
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
        ''' Stored like Weight, as unparsed text raised under the name CruisingSpeed.
        ''' </summary>
        Public Property CruisingSpeed() As String
            Get
                Return Me.cruisingSpeedField
            End Get
            Set(value As String)
                Me.cruisingSpeedField = value
                Me.RaisePropertyChanged("CruisingSpeed")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Serves all sixteen properties here, including the three Specified flags, which also
        ''' notify when changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

End Namespace
