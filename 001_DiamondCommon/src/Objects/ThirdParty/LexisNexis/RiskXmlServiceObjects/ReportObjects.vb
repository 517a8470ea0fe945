' Defines data classes that XmlSerializer fills from, and writes to, elements of a risk-report XML
' service. The classes cover three things: a set of unsigned confidence values for property-sale
' and loan fields, a watercraft result that holds watercraft records and their owners, and a
' structured postal address used by those owners. Each class keeps every value in a private
' backing field and exposes it through a property. Each setter stores the value and then raises
' PropertyChanged with the property's name, so bound consumers see the change. Optional value-type
' elements have a companion Specified flag, marked XmlIgnore, that the serializer checks to decide
' whether the element is present. Reference and array members are left Nothing when their element
' is absent.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
#Region "Confidence Score 2"
    ''' <summary>
    ''' The XmlType namespace must match the namespace of the incoming elements exactly. By default
    ''' XmlSerializer skips elements it cannot match, so a mismatch would leave every value at 0 and
    ''' every Specified flag False instead of raising an error.
    ''' </summary>
    <Serializable(),
 GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 DebuggerStepThrough(),
 DesignerCategoryAttribute("code"),
 XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ConfidenceFactor2
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Every value in this class is a UInteger paired with a Boolean flag. The value holds 0
        ''' through 4294967295, and a negative or non-numeric element text makes deserialization
        ''' throw. The flag records whether the element was present.
        ''' </summary>
        Private deedDocumentNumberField As UInteger

        ''' <summary>
        ''' XmlSerializer finds this flag through the DeedDocumentNumberSpecified property by naming
        ''' convention. On read it is set True only when the element appears. On write the element
        ''' is emitted only when the flag is True, so a present 0 and a missing element can be told
        ''' apart.
        ''' </summary>
        Private deedDocumentNumberFieldSpecified As Boolean

        Private deedRecordingDateField As UInteger

        Private deedRecordingDateFieldSpecified As Boolean

        Private interestRateTypeCodeField As UInteger

        Private interestRateTypeCodeFieldSpecified As Boolean

        Private loanAmountField As UInteger

        Private loanAmountFieldSpecified As Boolean

        Private loanTypeCodeField As UInteger

        Private loanTypeCodeFieldSpecified As Boolean

        Private mortgageCompanyNameField As UInteger

        Private mortgageCompanyNameFieldSpecified As Boolean

        Private saleFullOrPartField As UInteger

        Private saleFullOrPartFieldSpecified As Boolean

        Private salesAmountField As UInteger

        Private salesAmountFieldSpecified As Boolean

        Private salesDateField As UInteger

        Private salesDateFieldSpecified As Boolean

        Private salesTypeCodeField As UInteger

        Private salesTypeCodeFieldSpecified As Boolean

        Private secondLoanAmountField As UInteger

        Private secondLoanAmountFieldSpecified As Boolean

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can run freely during
        ''' deserialization before anything subscribes.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        '''<remarks/>
        Public Property DeedDocumentNumber() As UInteger
            Get
                Return Me.deedDocumentNumberField
            End Get
            Set(ByVal value As UInteger)
                ' The field is assigned before the event is raised, so a handler that reads
                ' DeedDocumentNumber back sees the new value.
                Me.deedDocumentNumberField = value
                Me.RaisePropertyChanged("DeedDocumentNumber")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property DeedDocumentNumberSpecified() As Boolean
            Get
                ' The XmlIgnore attribute keeps this flag from becoming an element of its own
                ' while still letting the serializer use it as the presence marker for
                ' DeedDocumentNumber.
                Return Me.deedDocumentNumberFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting DeedDocumentNumber does not change this flag. For example, assigning 5
                ' while the flag is False still omits the element on serialization, so callers
                ' building a request must set both.
                Me.deedDocumentNumberFieldSpecified = value
                Me.RaisePropertyChanged("DeedDocumentNumberSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property DeedRecordingDate() As UInteger
            Get
                ' After a read in which the element was missing, this returns 0 and
                ' DeedRecordingDateSpecified is False. Check the flag before treating 0 as a real
                ' value.
                Return Me.deedRecordingDateField
            End Get
            Set(ByVal value As UInteger)
                Me.deedRecordingDateField = value
                Me.RaisePropertyChanged("DeedRecordingDate")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property DeedRecordingDateSpecified() As Boolean
            Get
                Return Me.deedRecordingDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' This is the same presence rule as for the other pairs. Each Specified setter
                ' only stores the flag and raises its own change notification, and none of them
                ' touches the paired value.
                Me.deedRecordingDateFieldSpecified = value
                Me.RaisePropertyChanged("DeedRecordingDateSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property InterestRateTypeCode() As UInteger
            Get
                Return Me.interestRateTypeCodeField
            End Get
            Set(ByVal value As UInteger)
                ' Stored as a raw unsigned number with no range check beyond the UInteger type
                ' itself. Any value that fits is accepted and announced.
                Me.interestRateTypeCodeField = value
                Me.RaisePropertyChanged("InterestRateTypeCode")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property InterestRateTypeCodeSpecified() As Boolean
            Get
                Return Me.interestRateTypeCodeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Clearing this flag to False drops the InterestRateTypeCode element on the next
                ' serialization while the stored number stays unchanged.
                Me.interestRateTypeCodeFieldSpecified = value
                Me.RaisePropertyChanged("InterestRateTypeCodeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property LoanAmount() As UInteger
            Get
                Return Me.loanAmountField
            End Get
            Set(ByVal value As UInteger)
                ' The setter raises PropertyChanged even when value equals the current field,
                ' since no comparison is made. Assigning 100 twice raises two notifications.
                Me.loanAmountField = value
                Me.RaisePropertyChanged("LoanAmount")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property LoanAmountSpecified() As Boolean
            Get
                Return Me.loanAmountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Handlers receive "LoanAmountSpecified" as the property name, separate from
                ' "LoanAmount", so a listener tracking presence must watch both names.
                Me.loanAmountFieldSpecified = value
                Me.RaisePropertyChanged("LoanAmountSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property LoanTypeCode() As UInteger
            Get
                Return Me.loanTypeCodeField
            End Get
            Set(ByVal value As UInteger)
                Me.loanTypeCodeField = value
                Me.RaisePropertyChanged("LoanTypeCode")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property LoanTypeCodeSpecified() As Boolean
            Get
                Return Me.loanTypeCodeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.loanTypeCodeFieldSpecified = value
                Me.RaisePropertyChanged("LoanTypeCodeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property MortgageCompanyName() As UInteger
            Get
                ' Like every member of this class, MortgageCompanyName is typed UInteger. Its
                ' element must therefore hold a non-negative integer, and text content fails
                ' deserialization.
                Return Me.mortgageCompanyNameField
            End Get
            Set(ByVal value As UInteger)
                Me.mortgageCompanyNameField = value
                Me.RaisePropertyChanged("MortgageCompanyName")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property MortgageCompanyNameSpecified() As Boolean
            Get
                Return Me.mortgageCompanyNameFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.mortgageCompanyNameFieldSpecified = value
                Me.RaisePropertyChanged("MortgageCompanyNameSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SaleFullOrPart() As UInteger
            Get
                Return Me.saleFullOrPartField
            End Get
            Set(ByVal value As UInteger)
                ' Assignment and notification happen in one setter call with no lock, so
                ' concurrent writers can interleave the field update and the event.
                Me.saleFullOrPartField = value
                Me.RaisePropertyChanged("SaleFullOrPart")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property SaleFullOrPartSpecified() As Boolean
            Get
                Return Me.saleFullOrPartFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.saleFullOrPartFieldSpecified = value
                Me.RaisePropertyChanged("SaleFullOrPartSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SalesAmount() As UInteger
            Get
                Return Me.salesAmountField
            End Get
            Set(ByVal value As UInteger)
                ' The value is held as given and no scaling or rounding is applied here.
                Me.salesAmountField = value
                Me.RaisePropertyChanged("SalesAmount")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property SalesAmountSpecified() As Boolean
            Get
                Return Me.salesAmountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.salesAmountFieldSpecified = value
                Me.RaisePropertyChanged("SalesAmountSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SalesDate() As UInteger
            Get
                Return Me.salesDateField
            End Get
            Set(ByVal value As UInteger)
                ' SalesDate is kept as an unsigned integer, not a Date, so any date meaning lies
                ' in how callers interpret the number. No parsing happens here.
                Me.salesDateField = value
                Me.RaisePropertyChanged("SalesDate")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property SalesDateSpecified() As Boolean
            Get
                Return Me.salesDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.salesDateFieldSpecified = value
                Me.RaisePropertyChanged("SalesDateSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SalesTypeCode() As UInteger
            Get
                Return Me.salesTypeCodeField
            End Get
            Set(ByVal value As UInteger)
                ' As with the other members, the event is raised synchronously on the caller's
                ' thread before the setter returns.
                Me.salesTypeCodeField = value
                Me.RaisePropertyChanged("SalesTypeCode")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property SalesTypeCodeSpecified() As Boolean
            Get
                Return Me.salesTypeCodeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.salesTypeCodeFieldSpecified = value
                Me.RaisePropertyChanged("SalesTypeCodeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property SecondLoanAmount() As UInteger
            Get
                Return Me.secondLoanAmountField
            End Get
            Set(ByVal value As UInteger)
                ' This is the last value/flag pair. All ten pairs follow the same
                ' store-then-notify pattern, so a new pair must copy both the value property and
                ' its XmlIgnore'd Specified companion for presence to round-trip.
                Me.secondLoanAmountField = value
                Me.RaisePropertyChanged("SecondLoanAmount")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property SecondLoanAmountSpecified() As Boolean
            Get
                Return Me.secondLoanAmountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.secondLoanAmountFieldSpecified = value
                Me.RaisePropertyChanged("SecondLoanAmountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Protected so that derived classes can raise notifications for their own properties. Each
        ''' class in this file declares its own copy because none of them shares a base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
#End Region

#Region "WaterCraft"
    '''<remarks/>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsWaterCraftResult
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' The array is written as a wrapper element named WaterCrafts with one WaterCraft child
        ''' per item. A Nothing array causes the wrapper to be omitted when writing.
        ''' </summary>
        Private waterCraftsField() As InsWaterCraftReportRecord

        ''' <summary>
        ''' The property and its type share the name TransactionDetailsEx. VB resolves the As clause
        ''' to the type, so the declaration compiles as written.
        ''' </summary>
        Private transactionDetailsExField As TransactionDetailsEx

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        '''<remarks/>
        <XmlArrayItemAttribute("WaterCraft", IsNullable:=False)>
        Public Property WaterCrafts() As InsWaterCraftReportRecord()
            Get
                ' The getter returns the stored array itself. Changing an element in place raises
                ' no PropertyChanged; only assigning a new array through the setter does.
                Return Me.waterCraftsField
            End Get
            Set(ByVal value As InsWaterCraftReportRecord())
                ' The reference is stored as given, with no copy, so later changes the caller
                ' makes to the same array are visible through this property without any
                ' notification.
                Me.waterCraftsField = value
                Me.RaisePropertyChanged("WaterCrafts")
            End Set
        End Property

        '''<remarks/>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                ' Nothing until the serializer or a caller assigns a value. Callers reading nested
                ' members must check for Nothing first.
                Return Me.transactionDetailsExField
            End Get
            Set(ByVal value As TransactionDetailsEx)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsWaterCraftReportRecord
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' WaterCraftKey is a plain string with no format check. Nothing is stored when its element
        ''' is absent.
        ''' </summary>
        Private waterCraftKeyField As String

        ''' <summary>
        ''' A Date has no Specified companion, so it is always written. When it is missing on read
        ''' it keeps the default value, midnight on 1 January of year 1, and callers cannot tell
        ''' that apart from a real date without checking for it.
        ''' </summary>
        Private dateLastSeenField As [Date]

        ''' <summary>
        ''' The Owners array and the LienHolders and Engines arrays below each use XmlArrayItem.
        ''' Each collection appears as a wrapper element whose children carry the singular item
        ''' name, such as Owner.
        ''' </summary>
        Private ownersField() As InsWaterCraftReportOwner

        ''' <summary>
        ''' Registration, Description and Title are single nested objects, each serialized as one
        ''' child element and left Nothing when absent.
        ''' </summary>
        Private registrationField As InsWaterCraftReportRegistration

        Private descriptionField As InsWaterCraftReportDescription

        Private titleField As InsWaterCraftReportTitle

        Private lienHoldersField() As InsWaterCraftReportLienHolder

        Private enginesField() As InsWaterCraftReportEngine

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        '''<remarks/>
        Public Property WaterCraftKey() As String
            Get
                Return Me.waterCraftKeyField
            End Get
            Set(ByVal value As String)
                Me.waterCraftKeyField = value
                Me.RaisePropertyChanged("WaterCraftKey")
            End Set
        End Property

        '''<remarks/>
        Public Property DateLastSeen() As [Date]
            Get
                ' Returns the stored value unchanged. The serializer's default Date handling
                ' decides how time and offset are written.
                Return Me.dateLastSeenField
            End Get
            Set(ByVal value As [Date])
                Me.dateLastSeenField = value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItemAttribute("Owner", IsNullable:=False)>
        Public Property Owners() As InsWaterCraftReportOwner()
            Get
                ' As with WaterCrafts, edits to individual owners do not notify through this
                ' record. Only replacing the whole array does.
                Return Me.ownersField
            End Get
            Set(ByVal value As InsWaterCraftReportOwner())
                Me.ownersField = value
                Me.RaisePropertyChanged("Owners")
            End Set
        End Property

        '''<remarks/>
        Public Property Registration() As InsWaterCraftReportRegistration
            Get
                Return Me.registrationField
            End Get
            Set(ByVal value As InsWaterCraftReportRegistration)
                Me.registrationField = value
                Me.RaisePropertyChanged("Registration")
            End Set
        End Property

        '''<remarks/>
        Public Property Description() As InsWaterCraftReportDescription
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As InsWaterCraftReportDescription)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        '''<remarks/>
        Public Property Title() As InsWaterCraftReportTitle
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As InsWaterCraftReportTitle)
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItemAttribute("LienHolder", IsNullable:=False)>
        Public Property LienHolders() As InsWaterCraftReportLienHolder()
            Get
                Return Me.lienHoldersField
            End Get
            Set(ByVal value As InsWaterCraftReportLienHolder())
                ' Storing a new array raises "LienHolders" once, however many items the array
                ' holds.
                Me.lienHoldersField = value
                Me.RaisePropertyChanged("LienHolders")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItemAttribute("Engine", IsNullable:=False)>
        Public Property Engines() As InsWaterCraftReportEngine()
            Get
                Return Me.enginesField
            End Get
            Set(ByVal value As InsWaterCraftReportEngine())
                ' Engines is the last collection member. The setter stores the reference and
                ' raises a single notification, just as for Owners and LienHolders.
                Me.enginesField = value
                Me.RaisePropertyChanged("Engines")
            End Set
        End Property

        ''' <summary>
        ''' Identical to the helper in the other classes, so any change in notification behaviour
        ''' has to be made in each class separately.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsWaterCraftReportOwner
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' An owner carries both a Name object and a CompanyName string. No setter enforces that
        ''' only one is filled, so both, either or neither may be set.
        ''' </summary>
        Private uniqueIdField As String

        Private nameField As Name

        Private nameTypeField As String

        Private companyNameField As String

        ''' <summary>
        ''' Holds a UniversalAddress from this file. A missing element leaves it Nothing.
        ''' </summary>
        Private addressField As UniversalAddress

        Private genderField As String

        ''' <summary>
        ''' DOB has no Specified flag, so an absent birth date reads back as the Date default and is
        ''' always written out on serialization.
        ''' </summary>
        Private dOBField As [Date]

        ''' <summary>
        ''' SSN and FEIN are held as strings exactly as received. No masking, trimming or format
        ''' check happens in these setters.
        ''' </summary>
        Private sSNField As String

        Private fEINField As String

        Private phone1Field As String

        Private phone2Field As String

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        '''<remarks/>
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set(ByVal value As String)
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As Name)
                ' The Name property shares its name with its type Name. VB binds the As clause to
                ' the type, while Me.Name refers to this property.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property NameType() As String
            Get
                Return Me.nameTypeField
            End Get
            Set(ByVal value As String)
                Me.nameTypeField = value
                Me.RaisePropertyChanged("NameType")
            End Set
        End Property

        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set(ByVal value As String)
                Me.companyNameField = value
                Me.RaisePropertyChanged("CompanyName")
            End Set
        End Property

        '''<remarks/>
        Public Property Address() As UniversalAddress
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As UniversalAddress)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        '''<remarks/>
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set(ByVal value As String)
                ' Gender is stored as free text. No allowed set of values is checked here.
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        '''<remarks/>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set(ByVal value As [Date])
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property

        '''<remarks/>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(ByVal value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        '''<remarks/>
        Public Property FEIN() As String
            Get
                Return Me.fEINField
            End Get
            Set(ByVal value As String)
                Me.fEINField = value
                Me.RaisePropertyChanged("FEIN")
            End Set
        End Property

        '''<remarks/>
        Public Property Phone1() As String
            Get
                Return Me.phone1Field
            End Get
            Set(ByVal value As String)
                ' Phone1 and Phone2 are independent strings with no ordering or uniqueness rule
                ' between them.
                Me.phone1Field = value
                Me.RaisePropertyChanged("Phone1")
            End Set
        End Property

        '''<remarks/>
        Public Property Phone2() As String
            Get
                Return Me.phone2Field
            End Get
            Set(ByVal value As String)
                Me.phone2Field = value
                Me.RaisePropertyChanged("Phone2")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
#End Region

#Region "Universal Address"
    '''<remarks/>
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class UniversalAddress
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' The address holds parsed parts (number, directions, name, suffix, unit) alongside
        ''' combined lines (StreetAddress1, StreetAddress2, StateCityZip). No setter derives one
        ''' from the other, so changing StreetName leaves StreetAddress1 as it was.
        ''' </summary>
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

        ''' <summary>
        ''' Zip5 and Zip4 are strings, so a code that starts with a zero keeps that zero, which a
        ''' numeric type would drop.
        ''' </summary>
        Private zip5Field As String

        Private zip4Field As String

        Private countyField As String

        ''' <summary>
        ''' PostalCode, Country and Province sit next to the United States style State and Zip
        ''' fields. No setter checks which group is filled, whatever IsForeign says.
        ''' </summary>
        Private postalCodeField As String

        Private stateCityZipField As String

        Private countryField As String

        Private provinceField As String

        ''' <summary>
        ''' IsForeign is the only value-type member here, so it alone needs a Specified flag to tell
        ''' a present False from an absent element.
        ''' </summary>
        Private isForeignField As Boolean

        ''' <summary>
        ''' Set True by the serializer only when an IsForeign element is read. The IsForeign setter
        ''' does not change it, so callers must set it themselves for False or True to be written.
        ''' </summary>
        Private isForeignFieldSpecified As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        '''<remarks/>
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set(ByVal value As String)
                Me.streetNumberField = value
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set(ByVal value As String)
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set(ByVal value As String)
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property

        '''<remarks/>
        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set(ByVal value As String)
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property

        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property

        '''<remarks/>
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property

        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                ' City is stored independently of StateCityZip, so the two can disagree after
                ' either one is edited.
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property

        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        '''<remarks/>
        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set(ByVal value As String)
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property

        '''<remarks/>
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set(ByVal value As String)
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property

        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property

        '''<remarks/>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set(ByVal value As String)
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property

        '''<remarks/>
        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set(ByVal value As String)
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property

        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property

        '''<remarks/>
        Public Property Province() As String
            Get
                Return Me.provinceField
            End Get
            Set(ByVal value As String)
                Me.provinceField = value
                Me.RaisePropertyChanged("Province")
            End Set
        End Property

        '''<remarks/>
        Public Property IsForeign() As Boolean
            Get
                Return Me.isForeignField
            End Get
            Set(ByVal value As Boolean)
                ' Assigning IsForeign alone does not cause it to be serialized unless
                ' IsForeignSpecified is also True.
                Me.isForeignField = value
                Me.RaisePropertyChanged("IsForeign")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property IsForeignSpecified() As Boolean
            Get
                Return Me.isForeignFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.isForeignFieldSpecified = value
                Me.RaisePropertyChanged("IsForeignSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Raises the event with a fresh PropertyChangedEventArgs on every call. The name passed in
        ''' must match a property name exactly, or listeners keyed on names will miss it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region
End Namespace
