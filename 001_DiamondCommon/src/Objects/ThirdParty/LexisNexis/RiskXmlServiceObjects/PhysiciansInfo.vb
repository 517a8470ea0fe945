' Plain data holders for a physician record carried in XML service messages: Medicare opt-out
' details, phone entries, a geographic point, a business address with its phones, taxonomy and
' licence data, an address with phone and fax, NPI registration data and entity details.
' XmlSerializer creates and fills these objects through their public properties, so each
' property's name, type and attributes decide which XML element it maps to. Every setter stores
' the value in its private backing field and then calls its class's own RaisePropertyChanged,
' which fires PropertyChanged with the property name so bound UI or other listeners can react. No
' class validates, converts or compares values, and nested objects and arrays are held by
' reference.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlType namespace places elements of this type in that URN namespace, so incoming XML
    ''' must use the same namespace URI or the serializer will not map its elements onto these
    ''' properties. DebuggerStepThrough makes the debugger step over these simple accessors, and
    ''' Serializable also lets runtime serialization capture the fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoMedicareOptOut
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type, so an unset date holds Date.MinValue (midnight, 1 January of year
        ''' 1) rather than Nothing. With no matching Specified flag the serializer always writes it,
        ''' and an absent element leaves it at MinValue, so "not supplied" and that minimum date
        ''' look identical.
        ''' </summary>
        Private dateAffidavitReceivedField As Date
        
        ''' <summary>
        ''' Status is kept as raw text; no set of allowed values is enforced here, and an absent
        ''' element leaves it Nothing.
        ''' </summary>
        Private optOutStatusField As String
        
        Private optOutSiteDescriptionField As String
        
        ''' <summary>
        ''' Also defaults to Date.MinValue when not supplied, so comparing it with Today finds it
        ''' earlier even when no effective date was sent.
        ''' </summary>
        Private dateOptOutEffectiveField As Date
        
        ''' <summary>
        ''' An unset termination date is Date.MinValue, so a test such as DateOptOutTermination &lt;
        ''' Today is True for a record that never carried a termination date.
        ''' </summary>
        Private dateOptOutTerminationField As Date
        
        '''<remarks/>
        Public Property DateAffidavitReceived() As Date
            Get
                Return Me.dateAffidavitReceivedField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads
                ' DateAffidavitReceived inside PropertyChanged already sees the new date.
                Me.dateAffidavitReceivedField = value
                ' The event fires on every assignment, even when the new value equals the old one.
                ' During deserialization the object has just been created, so no handler is
                ' attached yet when the serializer sets it.
                Me.RaisePropertyChanged("DateAffidavitReceived")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptOutStatus() As String
            Get
                Return Me.optOutStatusField
            End Get
            Set
                Me.optOutStatusField = value
                ' The string passed must match the property name exactly; renaming the property
                ' without changing this literal leaves listeners keyed on the new name never
                ' notified.
                Me.RaisePropertyChanged("OptOutStatus")
            End Set
        End Property
        
        '''<remarks/>
        Public Property OptOutSiteDescription() As String
            Get
                Return Me.optOutSiteDescriptionField
            End Get
            Set
                Me.optOutSiteDescriptionField = value
                Me.RaisePropertyChanged("OptOutSiteDescription")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOptOutEffective() As Date
            Get
                Return Me.dateOptOutEffectiveField
            End Get
            Set
                Me.dateOptOutEffectiveField = value
                Me.RaisePropertyChanged("DateOptOutEffective")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOptOutTermination() As Date
            Get
                Return Me.dateOptOutTerminationField
            End Get
            Set
                Me.dateOptOutTerminationField = value
                Me.RaisePropertyChanged("DateOptOutTermination")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and helper rather than sharing a base class. Handlers
        ''' are attached with AddHandler or WithEvents and receive the sender plus the name of the
        ''' changed property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on
            ' the setter's thread, and an exception thrown by one propagates out of the property
            ' assignment after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoPhoneInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The number is text, so formatting such as dashes, spaces or leading zeros survives
        ''' exactly as received.
        ''' </summary>
        Private phoneNumberField As String
        
        ''' <summary>
        ''' Type and tier are independent free-text values; nothing here ties a tier to a type or
        ''' checks either against a list.
        ''' </summary>
        Private phoneTypeField As String
        
        Private phoneTierTypeField As String
        
        '''<remarks/>
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                ' Only reassigning PhoneNumber raises this event; nothing else in the class
                ' changes the field.
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PhoneType() As String
            Get
                Return Me.phoneTypeField
            End Get
            Set
                Me.phoneTypeField = value
                Me.RaisePropertyChanged("PhoneType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PhoneTierType() As String
            Get
                Return Me.phoneTierTypeField
            End Get
            Set
                Me.phoneTierTypeField = value
                Me.RaisePropertyChanged("PhoneTierType")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class GeoLocation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Latitude and longitude are strings, not numbers, so the XML text passes through
        ''' unchanged ("41.8781" stays exactly that). A caller doing arithmetic must parse it itself
        ''' and should name a culture explicitly, because Double.Parse uses the current culture by
        ''' default.
        ''' </summary>
        Private latitudeField As String
        
        Private longitudeField As String
        
        '''<remarks/>
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                ' Setting Latitude does not touch Longitude, so a half-updated point is possible
                ' between two assignments and raises two separate events.
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoBusinessAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Address and Location are object references. When one is Nothing the serializer writes no
        ''' element for it, and reading XML without that element leaves it Nothing, so callers must
        ''' check before dereferencing.
        ''' </summary>
        Private addressField As AddressType
        
        Private locationField As GeoLocation
        
        ''' <summary>
        ''' Per the XmlArrayItem attribute on the property, Phones maps to a wrapper element named
        ''' Phones holding one Phone element per array entry.
        ''' </summary>
        Private phonesField() As PhysiciansInfoPhoneInfo
        
        ''' <summary>
        ''' First-seen and last-seen dates follow the MinValue default; with no Specified flags both
        ''' are always written, so an unset pair serializes as the minimum date and nothing checks
        ''' that first precedes last.
        ''' </summary>
        Private dateFirstSeenField As Date
        
        Private dateLastSeenField As Date
        
        ''' <summary>
        ''' Serialized as an OtherProviders wrapper holding one ProviderId element per string.
        ''' </summary>
        Private otherProvidersField() As String
        
        '''<remarks/>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Location() As GeoLocation
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Phone", IsNullable:=false)>  _
        Public Property Phones() As PhysiciansInfoPhoneInfo()
            Get
                ' Returns the stored array itself, not a copy, so writing an element (Phones(0) =
                ' x) changes this object without raising PropertyChanged; only replacing the whole
                ' array raises it.
                Return Me.phonesField
            End Get
            Set
                ' When the Phones wrapper element is absent the field stays Nothing after
                ' deserialization, so loops should test for Nothing before reading Length.
                Me.phonesField = value
                Me.RaisePropertyChanged("Phones")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateFirstSeen() As Date
            Get
                Return Me.dateFirstSeenField
            End Get
            Set
                Me.dateFirstSeenField = value
                Me.RaisePropertyChanged("DateFirstSeen")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateLastSeen() As Date
            Get
                Return Me.dateLastSeenField
            End Get
            Set
                Me.dateLastSeenField = value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ProviderId", IsNullable:=false)>  _
        Public Property OtherProviders() As String()
            Get
                ' Same reference semantics as Phones: changing an element of the returned array
                ' bypasses the setter and its notification.
                Return Me.otherProvidersField
            End Get
            Set
                ' IsNullable false on the item means a Nothing entry is skipped when writing
                ' rather than emitted as an xsi:nil element. An array of three with the middle
                ' entry Nothing is therefore written as two ProviderId elements and reads back
                ' with length 2.
                Me.otherProvidersField = value
                Me.RaisePropertyChanged("OtherProviders")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoProviderTaxonomy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Primary indicator is held as text; no conversion to Boolean or any other type happens
        ''' here.
        ''' </summary>
        Private primaryTaxonomyField As String
        
        ''' <summary>
        ''' Code and description are separate fields set independently, so nothing keeps
        ''' SelectedTaxonomyDesc consistent with SelectedTaxonomyCode after either is reassigned.
        ''' </summary>
        Private selectedTaxonomyCodeField As String
        
        Private selectedTaxonomyDescField As String
        
        ''' <summary>
        ''' State here is a plain string on this taxonomy entry; no format, length or list of valid
        ''' values is checked.
        ''' </summary>
        Private stateField As String
        
        ''' <summary>
        ''' Licence number is text, so leading zeros and letters are kept as received.
        ''' </summary>
        Private licenseNumberField As String
        
        '''<remarks/>
        Public Property PrimaryTaxonomy() As String
            Get
                Return Me.primaryTaxonomyField
            End Get
            Set
                Me.primaryTaxonomyField = value
                Me.RaisePropertyChanged("PrimaryTaxonomy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SelectedTaxonomyCode() As String
            Get
                Return Me.selectedTaxonomyCodeField
            End Get
            Set
                Me.selectedTaxonomyCodeField = value
                Me.RaisePropertyChanged("SelectedTaxonomyCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SelectedTaxonomyDesc() As String
            Get
                Return Me.selectedTaxonomyDescField
            End Get
            Set
                Me.selectedTaxonomyDescField = value
                Me.RaisePropertyChanged("SelectedTaxonomyDesc")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LicenseNumber() As String
            Get
                Return Me.licenseNumberField
            End Get
            Set
                Me.licenseNumberField = value
                Me.RaisePropertyChanged("LicenseNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoAddressWithPhoneAndFax
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses the same AddressType as the business address but carries a single phone and fax
        ''' string instead of a Phones array, location and dates.
        ''' </summary>
        Private addressField As AddressType
        
        ''' <summary>
        ''' Phone and fax are independent strings, either of which may be Nothing when its element
        ''' is absent.
        ''' </summary>
        Private phoneNumberField As String
        
        Private faxNumberField As String
        
        '''<remarks/>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FaxNumber() As String
            Get
                Return Me.faxNumberField
            End Get
            Set
                Me.faxNumberField = value
                Me.RaisePropertyChanged("FaxNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoNPIInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The identifier is kept as a string so its exact digits, including any leading zeros,
        ''' survive; no length or check-digit validation happens here.
        ''' </summary>
        Private nPINumberField As String
        
        ''' <summary>
        ''' Entity type arrives as raw text and is not mapped to any enumeration.
        ''' </summary>
        Private entityTypeField As String
        
        ''' <summary>
        ''' Enumeration and last-update dates default to Date.MinValue when absent and, with no
        ''' Specified flags, are always written back out.
        ''' </summary>
        Private enumerationDateField As Date
        
        Private lastUpdateDateField As Date
        
        ''' <summary>
        ''' A reference type, so it stays Nothing when the element is missing, unlike the Date
        ''' fields beside it.
        ''' </summary>
        Private replacementNPIField As String
        
        ''' <summary>
        ''' An unset reactivation date is Date.MinValue, so it compares as earlier than any real
        ''' deactivation date; with both unset, DateOfDeactivation &gt; DateOfReactivation is False
        ''' because both equal MinValue.
        ''' </summary>
        Private dateOfReactivationField As Date
        
        Private dateOfDeactivationField As Date
        
        '''<remarks/>
        Public Property NPINumber() As String
            Get
                Return Me.nPINumberField
            End Get
            Set
                Me.nPINumberField = value
                Me.RaisePropertyChanged("NPINumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityType() As String
            Get
                Return Me.entityTypeField
            End Get
            Set
                Me.entityTypeField = value
                Me.RaisePropertyChanged("EntityType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnumerationDate() As Date
            Get
                Return Me.enumerationDateField
            End Get
            Set
                Me.enumerationDateField = value
                Me.RaisePropertyChanged("EnumerationDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastUpdateDate() As Date
            Get
                Return Me.lastUpdateDateField
            End Get
            Set
                Me.lastUpdateDateField = value
                Me.RaisePropertyChanged("LastUpdateDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacementNPI() As String
            Get
                Return Me.replacementNPIField
            End Get
            Set
                Me.replacementNPIField = value
                Me.RaisePropertyChanged("ReplacementNPI")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOfReactivation() As Date
            Get
                Return Me.dateOfReactivationField
            End Get
            Set
                Me.dateOfReactivationField = value
                Me.RaisePropertyChanged("DateOfReactivation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateOfDeactivation() As Date
            Get
                Return Me.dateOfDeactivationField
            End Get
            Set
                Me.dateOfDeactivationField = value
                Me.RaisePropertyChanged("DateOfDeactivation")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoEntityInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' EntityName and AuthorizedName are separate Name references; assigning one instance to
        ''' both makes them share it, so changing one changes what the other returns.
        ''' </summary>
        Private entityNameField As Name
        
        Private genderField As String
        
        ''' <summary>
        ''' A Boolean defaults to False, which alone cannot tell "not a sole proprietor" from "not
        ''' reported"; the companion flag below supplies that distinction.
        ''' </summary>
        Private soleProprietorField As Boolean
        
        ''' <summary>
        ''' Under XmlSerializer's Specified convention this pairs with SoleProprietor: when it is
        ''' False the SoleProprietor element is left out on writing, and on reading the serializer
        ''' sets it True only if the element was present.
        ''' </summary>
        Private soleProprietorFieldSpecified As Boolean
        
        Private companyNameField As String
        
        Private companyNameAKAField As String
        
        Private parentOrganizationField As String
        
        ''' <summary>
        ''' TIN is kept as text, so any punctuation or leading zeros remain as received.
        ''' </summary>
        Private tINField As String
        
        Private childOrganizationField As String
        
        Private authorizedNameField As Name
        
        Private authorizedTitleField As String
        
        Private authorizedCredentialsField As String
        
        '''<remarks/>
        Public Property EntityName() As Name
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
                Me.RaisePropertyChanged("EntityName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SoleProprietor() As Boolean
            Get
                Return Me.soleProprietorField
            End Get
            Set
                Me.soleProprietorField = value
                Me.RaisePropertyChanged("SoleProprietor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SoleProprietorSpecified() As Boolean
            Get
                Return Me.soleProprietorFieldSpecified
            End Get
            Set
                ' Setting SoleProprietor does not set this flag. A caller building a request must
                ' set both: SoleProprietor = True with this left False sends no element at all.
                Me.soleProprietorFieldSpecified = value
                ' Raises its own notification apart from SoleProprietor's, so a listener watching
                ' both sees two events when a caller sets the pair.
                Me.RaisePropertyChanged("SoleProprietorSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
                Me.RaisePropertyChanged("CompanyName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyNameAKA() As String
            Get
                Return Me.companyNameAKAField
            End Get
            Set
                Me.companyNameAKAField = value
                Me.RaisePropertyChanged("CompanyNameAKA")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ParentOrganization() As String
            Get
                Return Me.parentOrganizationField
            End Get
            Set
                Me.parentOrganizationField = value
                Me.RaisePropertyChanged("ParentOrganization")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TIN() As String
            Get
                Return Me.tINField
            End Get
            Set
                ' Like the other setters, stores whatever text is given without trimming or format
                ' checks, including Nothing.
                Me.tINField = value
                Me.RaisePropertyChanged("TIN")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ChildOrganization() As String
            Get
                Return Me.childOrganizationField
            End Get
            Set
                Me.childOrganizationField = value
                Me.RaisePropertyChanged("ChildOrganization")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorizedName() As Name
            Get
                Return Me.authorizedNameField
            End Get
            Set
                ' Stores the reference passed in, so later edits to that Name object show through
                ' this property without raising PropertyChanged here.
                Me.authorizedNameField = value
                Me.RaisePropertyChanged("AuthorizedName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorizedTitle() As String
            Get
                Return Me.authorizedTitleField
            End Get
            Set
                Me.authorizedTitleField = value
                Me.RaisePropertyChanged("AuthorizedTitle")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorizedCredentials() As String
            Get
                Return Me.authorizedCredentialsField
            End Get
            Set
                Me.authorizedCredentialsField = value
                Me.RaisePropertyChanged("AuthorizedCredentials")
            End Set
        End Property
        
        ''' <summary>
        ''' The last class follows the same pattern: each setter writes its field, then raises this
        ''' event with its property's name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no handler attached RaiseEvent does nothing. Otherwise handlers run in order
            ' before the setter returns, and a handler exception surfaces at the assignment after
            ' the field has changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
