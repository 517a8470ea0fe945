' Holds the data shapes that XmlSerializer maps to and from XML: wireless directory records, email
' records, informational messages and vehicle build features, all in the namespace given on each
' class's XmlTypeAttribute. RiskDAWirelessRecords and RiskEmailRecords are containers, each
' holding a record count, an array of records and an array of InfoMessage. Each record nests
' further objects such as Name, AddressType and RMPEmail, so deserializing a container fills the
' whole tree in one pass. Every class keeps each value in a private field behind a property whose
' setter stores the value and then raises PropertyChanged through the class's own
' RaisePropertyChanged. Each Boolean and Integer value has a companion Specified flag, marked
' XmlIgnore, that decides whether the value is written and records whether it was read.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class RMPDAWirelessRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' RMPDAWirelessRecord describes one phone listing: a nested Name and AddressType, phone
        ''' and time zone strings, listing types, code objects and first and last seen dates. This
        ''' field backs AlsoFound and reaches the XML only while alsoFoundFieldSpecified is True.
        ''' </summary>
        Private alsoFoundField As Boolean
        
        ''' <summary>
        ''' XmlSerializer treats a Boolean property named after a member plus "Specified" as that
        ''' member's presence flag. When it is False, the member is left out of the output whatever
        ''' its value. On reading, the serializer sets it to True only when the element is present,
        ''' so False after deserialization means the element was absent, not that it held False.
        ''' </summary>
        Private alsoFoundFieldSpecified As Boolean
        
        Private telcordiaOnlyField As Boolean
        
        Private telcordiaOnlyFieldSpecified As Boolean
        
        Private typeFlagField As String
        
        Private uniqueIdField As String
        
        Private nameField As Name
        
        Private addressField As AddressType
        
        Private companyNameField As String
        
        Private listedNameField As String
        
        Private phone10Field As String
        
        Private timeZoneField As String
        
        ''' <summary>
        ''' Stays Nothing until assigned or filled by deserialization, so callers must test for
        ''' Nothing before reading Length or looping.
        ''' </summary>
        Private listingTypesField() As String
        
        Private centralOfficeCodeField As RMPCentralOfficeCode
        
        Private specialServiceCodeField As RMPSpecialServiceCode
        
        Private dialIndicatorField As Boolean
        
        Private dialIndicatorFieldSpecified As Boolean
        
        Private phoneRegionField As RMPPhoneRegion
        
        Private carrierNameField As String
        
        Private isConfirmedField As Boolean
        
        Private isConfirmedFieldSpecified As Boolean
        
        Private listedNameVerifiedField As String
        
        Private newTypeField As String
        
        ''' <summary>
        ''' Neither date field has a Specified companion, so both are always serialized. A record
        ''' that never had a date assigned writes Date.MinValue rather than leaving the element out.
        ''' </summary>
        Private dateFirstSeenField As Date
        
        Private dateLastSeenField As Date
        
        ''' <summary>
        ''' Setting AlsoFound does not touch AlsoFoundSpecified. For example, assigning True alone
        ''' still produces no AlsoFound element, because the flag stays False until a caller sets it
        ''' as well.
        ''' </summary>
        Public Property AlsoFound() As Boolean
            Get
                Return Me.alsoFoundField
            End Get
            Set
                Me.alsoFoundField = value
                ' The event fires after the field changes, so handlers that read the property see
                ' the new value. It fires on every assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("AlsoFound")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still consults it
        ''' through the naming convention.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlsoFoundSpecified() As Boolean
            Get
                Return Me.alsoFoundFieldSpecified
            End Get
            Set
                Me.alsoFoundFieldSpecified = value
                Me.RaisePropertyChanged("AlsoFoundSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as AlsoFound: the value is written only when TelcordiaOnlySpecified is
        ''' True, and False with the flag unset is indistinguishable from the default.
        ''' </summary>
        Public Property TelcordiaOnly() As Boolean
            Get
                Return Me.telcordiaOnlyField
            End Get
            Set
                Me.telcordiaOnlyField = value
                Me.RaisePropertyChanged("TelcordiaOnly")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TelcordiaOnlySpecified() As Boolean
            Get
                Return Me.telcordiaOnlyFieldSpecified
            End Get
            Set
                Me.telcordiaOnlyFieldSpecified = value
                Me.RaisePropertyChanged("TelcordiaOnlySpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' String members carry no Specified flag. Nothing leaves the element out, while an empty
        ''' string writes an empty element, so the two read back differently.
        ''' </summary>
        Public Property TypeFlag() As String
            Get
                Return Me.typeFlagField
            End Get
            Set
                Me.typeFlagField = value
                Me.RaisePropertyChanged("TypeFlag")
            End Set
        End Property
        
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        ''' <summary>
        ''' The property and its type share the name Name. The element holds a nested Name object,
        ''' and Nothing omits it from the output.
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
        
        ''' <summary>
        ''' Holds a reference to a nested AddressType. Changing that object's own properties raises
        ''' its events, not this record's.
        ''' </summary>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
                Me.RaisePropertyChanged("CompanyName")
            End Set
        End Property
        
        Public Property ListedName() As String
            Get
                Return Me.listedNameField
            End Get
            Set
                Me.listedNameField = value
                Me.RaisePropertyChanged("ListedName")
            End Set
        End Property
        
        Public Property Phone10() As String
            Get
                Return Me.phone10Field
            End Get
            Set
                Me.phone10Field = value
                Me.RaisePropertyChanged("Phone10")
            End Set
        End Property
        
        Public Property TimeZone() As String
            Get
                Return Me.timeZoneField
            End Get
            Set
                Me.timeZoneField = value
                Me.RaisePropertyChanged("TimeZone")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a ListingTypes wrapper element with one Type child per string. IsNullable
        ''' False means null entries are never written as nil elements, and a Nothing array omits
        ''' the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Type", IsNullable:=false)>  _
        Public Property ListingTypes() As String()
            Get
                Return Me.listingTypesField
            End Get
            Set
                ' The array is kept by reference. Replacing an element in place raises no
                ' PropertyChanged, because only assigning a whole new array goes through this
                ' setter.
                Me.listingTypesField = value
                Me.RaisePropertyChanged("ListingTypes")
            End Set
        End Property
        
        ''' <summary>
        ''' A nested object. Nothing leaves the CentralOfficeCode element out, and the setter
        ''' accepts Nothing without complaint.
        ''' </summary>
        Public Property CentralOfficeCode() As RMPCentralOfficeCode
            Get
                Return Me.centralOfficeCodeField
            End Get
            Set
                Me.centralOfficeCodeField = value
                Me.RaisePropertyChanged("CentralOfficeCode")
            End Set
        End Property
        
        Public Property SpecialServiceCode() As RMPSpecialServiceCode
            Get
                Return Me.specialServiceCodeField
            End Get
            Set
                Me.specialServiceCodeField = value
                Me.RaisePropertyChanged("SpecialServiceCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when DialIndicatorSpecified is True, so code that builds a record must set
        ''' both properties for the indicator to reach the XML.
        ''' </summary>
        Public Property DialIndicator() As Boolean
            Get
                Return Me.dialIndicatorField
            End Get
            Set
                Me.dialIndicatorField = value
                Me.RaisePropertyChanged("DialIndicator")
            End Set
        End Property
        
        ''' <summary>
        ''' After a read, True here means the DialIndicator element was present, which is the only
        ''' way to tell an explicit False from an absent one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DialIndicatorSpecified() As Boolean
            Get
                Return Me.dialIndicatorFieldSpecified
            End Get
            Set
                Me.dialIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("DialIndicatorSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A nested object in the same style as CentralOfficeCode: Nothing omits the element.
        ''' </summary>
        Public Property PhoneRegion() As RMPPhoneRegion
            Get
                Return Me.phoneRegionField
            End Get
            Set
                Me.phoneRegionField = value
                Me.RaisePropertyChanged("PhoneRegion")
            End Set
        End Property
        
        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set
                Me.carrierNameField = value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as the other Booleans: IsConfirmed counts only when IsConfirmedSpecified is
        ''' True.
        ''' </summary>
        Public Property IsConfirmed() As Boolean
            Get
                Return Me.isConfirmedField
            End Get
            Set
                Me.isConfirmedField = value
                Me.RaisePropertyChanged("IsConfirmed")
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization, check this flag before trusting IsConfirmed. A missing element
        ''' leaves both IsConfirmed and this flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsConfirmedSpecified() As Boolean
            Get
                Return Me.isConfirmedFieldSpecified
            End Get
            Set
                Me.isConfirmedFieldSpecified = value
                Me.RaisePropertyChanged("IsConfirmedSpecified")
            End Set
        End Property
        
        Public Property ListedNameVerified() As String
            Get
                Return Me.listedNameVerifiedField
            End Get
            Set
                Me.listedNameVerifiedField = value
                Me.RaisePropertyChanged("ListedNameVerified")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored exactly as given. The setter does no validation or trimming, and the same holds
        ''' for the other string properties.
        ''' </summary>
        Public Property NewType() As String
            Get
                Return Me.newTypeField
            End Get
            Set
                Me.newTypeField = value
                Me.RaisePropertyChanged("NewType")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an XML dateTime. With the serializer's usual handling, the Kind of the
        ''' assigned Date decides whether a time-zone suffix appears, so local and UTC values
        ''' serialize differently.
        ''' </summary>
        Public Property DateFirstSeen() As Date
            Get
                Return Me.dateFirstSeenField
            End Get
            Set
                Me.dateFirstSeenField = value
                Me.RaisePropertyChanged("DateFirstSeen")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing links this to DateFirstSeen: the setter accepts a value earlier than the
        ''' first-seen date.
        ''' </summary>
        Public Property DateLastSeen() As Date
            Get
                Return Me.dateLastSeenField
            End Get
            Set
                Me.dateLastSeenField = value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic creates a hidden PropertyChangedEvent field for this event.
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so other parts of this partial class or derived classes can raise the event
        ''' for their own members. The name passed must match the property name exactly, because a
        ''' misspelt string notifies listeners about the wrong property and the compiler cannot
        ''' catch it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local means a handler removed on another thread between
            ' the test and the call cannot leave a Nothing delegate to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the method does nothing, so setters work the same on objects
            ' nobody is watching.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously inside the setter. An exception from a handler
                ' escapes through the property assignment after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class RiskDAWirelessRecords
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' RiskDAWirelessRecords wraps a list of RMPDAWirelessRecord items and the InfoMessage
        ''' entries that accompany them. The count field is stored independently of the array.
        ''' </summary>
        Private recordCountField As Integer
        
        Private recordCountFieldSpecified As Boolean
        
        Private recordsField() As RMPDAWirelessRecord
        
        Private messagesField() As InfoMessage
        
        ''' <summary>
        ''' RecordCount is never derived from Records. For example, three records with RecordCount 0
        ''' and RecordCountSpecified False serialize as three Record children and no RecordCount
        ''' element.
        ''' </summary>
        Public Property RecordCount() As Integer
            Get
                Return Me.recordCountField
            End Get
            Set
                Me.recordCountField = value
                Me.RaisePropertyChanged("RecordCount")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True for RecordCount to be written. After a read, it shows whether the
        ''' count element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RecordCountSpecified() As Boolean
            Get
                Return Me.recordCountFieldSpecified
            End Get
            Set
                Me.recordCountFieldSpecified = value
                Me.RaisePropertyChanged("RecordCountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each item is written as a Record child element of the Records wrapper, and a Nothing
        ''' array drops the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=false)>  _
        Public Property Records() As RMPDAWirelessRecord()
            Get
                Return Me.recordsField
            End Get
            Set
                Me.recordsField = value
                Me.RaisePropertyChanged("Records")
            End Set
        End Property
        
        ''' <summary>
        ''' Each InfoMessage is written as a Message child. Nothing and an empty array both produce
        ''' no Message children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InfoMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class has its own copy of this helper, so a change to one copy does not affect the
        ''' others.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InfoMessage
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InfoMessage pairs free text with an optional number whose presence is tracked by
        ''' messageNumberFieldSpecified.
        ''' </summary>
        Private descriptionField As String
        
        Private messageNumberField As Integer
        
        Private messageNumberFieldSpecified As Boolean
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0. A read message with no number also holds 0, so MessageNumberSpecified is
        ''' what separates an explicit 0 from an absent number.
        ''' </summary>
        Public Property MessageNumber() As Integer
            Get
                Return Me.messageNumberField
            End Get
            Set
                Me.messageNumberField = value
                Me.RaisePropertyChanged("MessageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Set this to True alongside MessageNumber whenever a message is built in code, otherwise
        ''' the number is dropped from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MessageNumberSpecified() As Boolean
            Get
                Return Me.messageNumberFieldSpecified
            End Get
            Set
                Me.messageNumberFieldSpecified = value
                Me.RaisePropertyChanged("MessageNumberSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class RMPEmail
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' RMPEmail has no Specified flags. Its two strings are omitted when Nothing, while
        ''' loginDateField is always written.
        ''' </summary>
        Private emailAddressField As String
        
        Private webSiteField As String
        
        Private loginDateField As Date
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
                Me.RaisePropertyChanged("EmailAddress")
            End Set
        End Property
        
        Public Property WebSite() As String
            Get
                Return Me.webSiteField
            End Get
            Set
                Me.webSiteField = value
                Me.RaisePropertyChanged("WebSite")
            End Set
        End Property
        
        ''' <summary>
        ''' With no presence flag, an unset LoginDate serializes as Date.MinValue instead of being
        ''' left out.
        ''' </summary>
        Public Property LoginDate() As Date
            Get
                Return Me.loginDateField
            End Get
            Set
                Me.loginDateField = value
                Me.RaisePropertyChanged("LoginDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same null-safe raise as the other classes: copy the delegate, test it, then invoke it
        ''' with this object as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class RMPEmailRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' RMPEmailRecord groups one person's identifiers with arrays of names, addresses and
        ''' RMPEmail entries. Only AlsoFound among its values has a Specified flag.
        ''' </summary>
        Private sSNField As String
        
        Private uniqueIdField As String
        
        Private namesField() As Name
        
        Private addressesField() As AddressType
        
        Private emailsField() As RMPEmail
        
        Private dOBField As Date
        
        Private alsoFoundField As Boolean
        
        Private alsoFoundFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as an unparsed string. No format or length rule is applied on assignment.
        ''' </summary>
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
        ''' Has no link to the UniqueId of RMPDAWirelessRecord. The two classes keep separate
        ''' fields, and nothing here compares them.
        ''' </summary>
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        ''' <summary>
        ''' No item name is given, so each entry is written under the element name of its type,
        ''' Name, inside the Names wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Names() As Name()
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
                Me.RaisePropertyChanged("Names")
            End Set
        End Property
        
        ''' <summary>
        ''' Entries are written as Address children of Addresses. Null entries are skipped rather
        ''' than written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=false)>  _
        Public Property Addresses() As AddressType()
            Get
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = value
                Me.RaisePropertyChanged("Addresses")
            End Set
        End Property
        
        ''' <summary>
        ''' Entries are written as Email children. Each holds a full RMPEmail with its own change
        ''' notifications.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Email", IsNullable:=false)>  _
        Public Property Emails() As RMPEmail()
            Get
                Return Me.emailsField
            End Get
            Set
                Me.emailsField = value
                Me.RaisePropertyChanged("Emails")
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized because it has no Specified flag. An unset DOB is written as
        ''' Date.MinValue.
        ''' </summary>
        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from the AlsoFound on RMPDAWirelessRecord, but it follows the same rule:
        ''' written only while AlsoFoundSpecified is True.
        ''' </summary>
        Public Property AlsoFound() As Boolean
            Get
                Return Me.alsoFoundField
            End Get
            Set
                Me.alsoFoundField = value
                Me.RaisePropertyChanged("AlsoFound")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlsoFoundSpecified() As Boolean
            Get
                Return Me.alsoFoundFieldSpecified
            End Get
            Set
                Me.alsoFoundFieldSpecified = value
                Me.RaisePropertyChanged("AlsoFoundSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class RiskEmailRecords
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' RiskEmailRecords has the same shape as RiskDAWirelessRecords but holds RMPEmailRecord
        ''' items. Both use the Record and Message item names, so the type the caller asks the
        ''' serializer for decides how Record children are read.
        ''' </summary>
        Private recordCountField As Integer
        
        Private recordCountFieldSpecified As Boolean
        
        Private recordsField() As RMPEmailRecord
        
        Private messagesField() As InfoMessage
        
        ''' <summary>
        ''' As in the wireless container, the count is whatever was assigned or read and can differ
        ''' from Records.Length.
        ''' </summary>
        Public Property RecordCount() As Integer
            Get
                Return Me.recordCountField
            End Get
            Set
                Me.recordCountField = value
                Me.RaisePropertyChanged("RecordCount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RecordCountSpecified() As Boolean
            Get
                Return Me.recordCountFieldSpecified
            End Get
            Set
                Me.recordCountFieldSpecified = value
                Me.RaisePropertyChanged("RecordCountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing array writes no Records element, which a reader cannot tell apart from a
        ''' response that sent none.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=false)>  _
        Public Property Records() As RMPEmailRecord()
            Get
                Return Me.recordsField
            End Get
            Set
                Me.recordsField = value
                Me.RaisePropertyChanged("Records")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InfoMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises after the owning setter has stored its value. With no handlers attached it does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class VehicleBuildFeatures
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' VehicleBuildFeatures holds four plain strings describing one feature. With no Specified
        ''' flags, each is simply omitted when Nothing.
        ''' </summary>
        Private featureIDField As String
        
        Private descriptionField As String
        
        Private availabilityField As String
        
        Private equippedField As String
        
        Public Property FeatureID() As String
            Get
                Return Me.featureIDField
            End Get
            Set
                Me.featureIDField = value
                Me.RaisePropertyChanged("FeatureID")
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text. Nothing here parses it or restricts it to a fixed set of values.
        ''' </summary>
        Public Property Availability() As String
            Get
                Return Me.availabilityField
            End Get
            Set
                Me.availabilityField = value
                Me.RaisePropertyChanged("Availability")
            End Set
        End Property
        
        ''' <summary>
        ''' Also a string rather than a Boolean, so any text the XML carries is stored as is and
        ''' setting it never touches Availability.
        ''' </summary>
        Public Property Equipped() As String
            Get
                Return Me.equippedField
            End Get
            Set
                Me.equippedField = value
                Me.RaisePropertyChanged("Equipped")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes. The propertyName passed in becomes
        ''' PropertyChangedEventArgs.PropertyName for every handler.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
