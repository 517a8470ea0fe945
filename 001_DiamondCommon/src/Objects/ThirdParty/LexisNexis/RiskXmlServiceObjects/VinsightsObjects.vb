' Defines data holders for a vehicle-history section of an XML rule-plan document, mapped by
' XmlSerializer to one XML namespace so documents can be read into these objects and written back
' out. Each class keeps its values in private fields behind properties whose setters store the
' value and then raise PropertyChanged with that property's name, so bound views or listeners hear
' of every assignment. VINsightsOwner nests a VINsightsAddress and a Name, and the lessor and
' lien-holder types carry a string array of names. No type validates, parses or cross-checks its
' values, and no call order is required beyond creating an instance before setting its properties.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Holds one licence-plate record. The XmlType namespace means XmlSerializer matches child
    ''' elements only in that namespace. Plate elements in any other namespace are skipped on read,
    ''' so the properties stay Nothing rather than raising an error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsLicensePlate
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each backing field starts as Nothing. When a string property is Nothing, XmlSerializer
        ''' omits its element on write. An empty string is still written as an empty element.
        ''' </summary>
        Private plateTypeField As String
        
        Private plateDescriptionField As String
        
        Private plateNumberField As String
        
        Private plateStateField As String
        
        Public Property PlateType() As String
            Get
                Return Me.plateTypeField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads
                ' PlateType back sees the new value, not the old one.
                Me.plateTypeField = value
                ' No equality check guards the raise. Assigning "ABC" twice raises two
                ' PropertyChanged events, both naming "PlateType", and listeners must tolerate
                ' repeats.
                Me.RaisePropertyChanged("PlateType")
            End Set
        End Property
        
        Public Property PlateDescription() As String
            Get
                Return Me.plateDescriptionField
            End Get
            Set
                Me.plateDescriptionField = value
                Me.RaisePropertyChanged("PlateDescription")
            End Set
        End Property
        
        Public Property PlateNumber() As String
            Get
                Return Me.plateNumberField
            End Get
            Set
                Me.plateNumberField = value
                Me.RaisePropertyChanged("PlateNumber")
            End Set
        End Property
        
        Public Property PlateState() As String
            Get
                Return Me.plateStateField
            End Get
            Set
                Me.plateStateField = value
                Me.RaisePropertyChanged("PlateState")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared with Implements so binding code that only knows INotifyPropertyChanged can
        ''' subscribe. Every setter in this class reports through this one event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can announce changes it makes directly to the fields. The
        ''' name passed must match a property name exactly, or binding listeners will ignore it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work the same with
            ' or without listeners. The sender is this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one odometer reading and the date it was taken. The reading and its date are
    ''' independent properties and are never checked against each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsOdometer
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept as text, not a number, so whatever the document supplies, including blanks or
        ''' non-digits, round-trips unchanged. Any numeric conversion is left to the consumer.
        ''' </summary>
        Private readingInMilesField As String
        
        ''' <summary>
        ''' Date is a value type and has no paired Specified flag here. An odometer whose
        ''' ReadingDate was never set therefore still serializes, as 0001-01-01T00:00:00, instead of
        ''' leaving the element out.
        ''' </summary>
        Private readingDateField As Date
        
        Public Property ReadingInMiles() As String
            Get
                Return Me.readingInMilesField
            End Get
            Set
                Me.readingInMilesField = value
                Me.RaisePropertyChanged("ReadingInMiles")
            End Set
        End Property
        
        Public Property ReadingDate() As Date
            Get
                Return Me.readingDateField
            End Get
            Set
                ' As in every setter here, the event fires even when the new date equals the old
                ' one.
                Me.readingDateField = value
                Me.RaisePropertyChanged("ReadingDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one branded-title event: a type, a date and a state. All three are optional in
    ''' practice except the date, which is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsBrandedTitleInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private brandedTitleTypeField As String
        
        ''' <summary>
        ''' Holds Date.MinValue until assigned. Readers cannot tell "no date in the document" from
        ''' an explicit minimum date.
        ''' </summary>
        Private brandedTitleDateField As Date
        
        Private brandedTitleStateField As String
        
        Public Property BrandedTitleType() As String
            Get
                Return Me.brandedTitleTypeField
            End Get
            Set
                Me.brandedTitleTypeField = value
                Me.RaisePropertyChanged("BrandedTitleType")
            End Set
        End Property
        
        Public Property BrandedTitleDate() As Date
            Get
                Return Me.brandedTitleDateField
            End Get
            Set
                Me.brandedTitleDateField = value
                Me.RaisePropertyChanged("BrandedTitleDate")
            End Set
        End Property
        
        Public Property BrandedTitleState() As String
            Get
                Return Me.brandedTitleStateField
            End Get
            Set
                Me.brandedTitleStateField = value
                Me.RaisePropertyChanged("BrandedTitleState")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a registration period as two dates. Nothing enforces that the start precedes the end.
    ''' Both default to Date.MinValue, so an unset period serializes as two minimum dates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsRegistrationInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private registrationStartDateField As Date
        
        Private registrationEndDateField As Date
        
        Public Property RegistrationStartDate() As Date
            Get
                Return Me.registrationStartDateField
            End Get
            Set
                ' Setting the start date raises only its own event. A listener that needs the
                ' whole period must react to both RegistrationStartDate and RegistrationEndDate.
                Me.registrationStartDateField = value
                Me.RaisePropertyChanged("RegistrationStartDate")
            End Set
        End Property
        
        Public Property RegistrationEndDate() As Date
            Get
                Return Me.registrationEndDateField
            End Get
            Set
                Me.registrationEndDateField = value
                Me.RaisePropertyChanged("RegistrationEndDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds title details for one vehicle. Four properties are strings and TitleIssueDate is a
    ''' Date, so only the date is written when nothing else was assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsTitleInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleNumberField As String
        
        Private titleTypeField As String
        
        Private titledCountyField As String
        
        Private titleIssueDateField As Date
        
        ''' <summary>
        ''' Free text. The class does not restrict it to particular values, so consumers must
        ''' compare it as supplied.
        ''' </summary>
        Private ownedOrLeasedField As String
        
        Public Property TitleNumber() As String
            Get
                Return Me.titleNumberField
            End Get
            Set
                Me.titleNumberField = value
                Me.RaisePropertyChanged("TitleNumber")
            End Set
        End Property
        
        Public Property TitleType() As String
            Get
                Return Me.titleTypeField
            End Get
            Set
                Me.titleTypeField = value
                Me.RaisePropertyChanged("TitleType")
            End Set
        End Property
        
        Public Property TitledCounty() As String
            Get
                Return Me.titledCountyField
            End Get
            Set
                Me.titledCountyField = value
                Me.RaisePropertyChanged("TitledCounty")
            End Set
        End Property
        
        Public Property TitleIssueDate() As Date
            Get
                Return Me.titleIssueDateField
            End Get
            Set
                ' As with the other Date properties, leaving this unset writes 0001-01-01T00:00:00
                ' on serialization.
                Me.titleIssueDateField = value
                Me.RaisePropertyChanged("TitleIssueDate")
            End Set
        End Property
        
        Public Property OwnedOrLeased() As String
            Get
                Return Me.ownedOrLeasedField
            End Get
            Set
                Me.ownedOrLeasedField = value
                Me.RaisePropertyChanged("OwnedOrLeased")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one lessor, identified by an index string and a list of names. Its shape is identical
    ''' to VINsightsLienHolder, but the two are distinct XML types and are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsLessor
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The index is a string and is never parsed or checked for uniqueness across lessors.
        ''' </summary>
        Private indexField As String
        
        ''' <summary>
        ''' Arrays are reference types, so the property stores and returns the caller's own array.
        ''' Changing an element in place changes this object without raising PropertyChanged.
        ''' </summary>
        Private namesField() As String
        
        Public Property Index() As String
            Get
                Return Me.indexField
            End Get
            Set
                Me.indexField = value
                Me.RaisePropertyChanged("Index")
            End Set
        End Property
        
        ''' <summary>
        ''' Serializes as a Names wrapper holding one Name element per entry. For example, {"A","B"}
        ''' becomes Names containing two Name children. With IsNullable false, Nothing entries are
        ''' skipped on write rather than emitted as nil. A Nothing array omits the wrapper, while an
        ''' empty array writes an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Name", IsNullable:=false)>  _
        Public Property Names() As String()
            Get
                Return Me.namesField
            End Get
            Set
                ' Only replacing the whole array raises the event. Editing entries of the same
                ' array does not.
                Me.namesField = value
                Me.RaisePropertyChanged("Names")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one lien holder with the same index-plus-names layout and serialization rules as
    ''' VINsightsLessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsLienHolder
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private indexField As String
        
        ''' <summary>
        ''' Shares the caller's array reference, as in the lessor type, so in-place edits go
        ''' unannounced.
        ''' </summary>
        Private namesField() As String
        
        Public Property Index() As String
            Get
                Return Me.indexField
            End Get
            Set
                Me.indexField = value
                Me.RaisePropertyChanged("Index")
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapper layout: a Names element with one Name child per non-Nothing entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Name", IsNullable:=false)>  _
        Public Property Names() As String()
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
                Me.RaisePropertyChanged("Names")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one address in both parsed parts and preformatted lines. Every value is a string, so
    ''' nothing is normalized, and any part may be Nothing and left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private streetNumberField As String
        
        Private streetPreDirectionField As String
        
        Private streetNameField As String
        
        Private streetSuffixField As String
        
        Private streetPostDirectionField As String
        
        Private unitDesignationField As String
        
        Private unitNumberField As String
        
        ''' <summary>
        ''' Stored independently of the street-number, name and suffix parts. Setting StreetNumber
        ''' does not rebuild this line, and the two can disagree.
        ''' </summary>
        Private streetAddress1Field As String
        
        Private streetAddress2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        ''' <summary>
        ''' Text keeps leading zeros. "01234" round-trips as written, where a numeric type would
        ''' turn it into 1234.
        ''' </summary>
        Private zip5Field As String
        
        Private zip4Field As String
        
        Private countyField As String
        
        ''' <summary>
        ''' PostalCode, Zip5 and Zip4 are separate fields. None is derived from the others, so a
        ''' consumer must choose which one to trust.
        ''' </summary>
        Private postalCodeField As String
        
        ''' <summary>
        ''' A combined string kept beside City, State and Zip5. It is not recomputed when those
        ''' change.
        ''' </summary>
        Private stateCityZipField As String
        
        ''' <summary>
        ''' Coordinates are kept as text. No range check or number parsing occurs, so invalid values
        ''' pass through untouched.
        ''' </summary>
        Private latitudeField As String
        
        Private longitudeField As String
        
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set
                Me.streetNumberField = value
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property
        
        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property
        
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property
        
        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property
        
        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property
        
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property
        
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property
        
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property
        
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property
        
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property
        
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property
        
        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property
        
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                ' The event names only Latitude. A listener that tracks a coordinate pair must
                ' watch Longitude as well.
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one owner record, combining an index, a Name object, a VINsightsAddress, a birth date
    ''' and the name as reported.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class VINsightsOwner
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private indexField As String
        
        ''' <summary>
        ''' The Name type is declared outside this document. Its own changes are not forwarded
        ''' through this class's event.
        ''' </summary>
        Private nameField As Name
        
        ''' <summary>
        ''' Holds a reference to a nested address object. Changing a property on that address raises
        ''' the address's own PropertyChanged, not the owner's. Only assigning a different address
        ''' object is reported here.
        ''' </summary>
        Private addressField As VINsightsAddress
        
        ''' <summary>
        ''' Defaults to Date.MinValue and is always written on serialization. An owner whose birth
        ''' date is unknown therefore appears with the minimum date.
        ''' </summary>
        Private dateOfBirthField As Date
        
        ''' <summary>
        ''' Kept apart from the structured Name, so the two can hold different spellings, and
        ''' neither is derived from the other.
        ''' </summary>
        Private reportedNameField As String
        
        Public Property Index() As String
            Get
                Return Me.indexField
            End Get
            Set
                Me.indexField = value
                Me.RaisePropertyChanged("Index")
            End Set
        End Property
        
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property Address() As VINsightsAddress
            Get
                Return Me.addressField
            End Get
            Set
                ' The reference is stored as given. The same VINsightsAddress can be shared by
                ' several owners, and an edit to it shows up in all of them.
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property DateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set
                Me.dateOfBirthField = value
                Me.RaisePropertyChanged("DateOfBirth")
            End Set
        End Property
        
        Public Property ReportedName() As String
            Get
                Return Me.reportedNameField
            End Get
            Set
                Me.reportedNameField = value
                Me.RaisePropertyChanged("ReportedName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised once per assignment, after the field is updated. This matches the pattern of
            ' the other classes in this namespace.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
