' Defines XML-serializable data classes for a physician record: a report that holds entity and NPI
' sections, a mailing and a practice address, and a list of taxonomies, plus separate license,
' specialty, medical school, residency, hospital affiliation and group affiliation records. Each
' class keeps one private backing field per public property. Every setter first stores the value
' and then raises PropertyChanged with the property's name, so listeners that read the property
' during the event see the new value. XmlSerializer reads and writes these public properties,
' placing their elements in the namespace given by each class's XmlType attribute. No class
' validates or converts values; whatever the serializer or a caller supplies is kept as is.
Option Explicit On
Option Strict Off

Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' The XmlType namespace must match the namespace of the incoming XML exactly, or XmlSerializer
    ''' skips those elements and the properties keep their defaults. SerializableAttribute also
    ''' allows runtime serialization, and DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoNPIReport
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Like the other object fields here, this stays Nothing until a caller assigns it or the
        ''' serializer finds a matching element, so readers of EntityInformation must allow for
        ''' Nothing.
        ''' </summary>
        Private entityInformationField As PhysiciansInfoEntityInfo
        
        Private nPIInformationField As PhysiciansInfoNPIInfo
        
        ''' <summary>
        ''' The mailing and practice addresses share one type but are kept in separate fields, so
        ''' each serializes as its own element named after its property.
        ''' </summary>
        Private providerMailingAddressField As PhysiciansInfoAddressWithPhoneAndFax
        
        Private providerPracticeAddressField As PhysiciansInfoAddressWithPhoneAndFax
        
        ''' <summary>
        ''' When the XML has no Taxonomies element, this stays Nothing rather than an empty array,
        ''' so callers must check for Nothing before looping over it.
        ''' </summary>
        Private taxonomiesField() As PhysiciansInfoProviderTaxonomy
        
        Public Property EntityInformation() As PhysiciansInfoEntityInfo
            Get
                Return Me.entityInformationField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads the
                ' property gets the new value; swapping these two lines would hand listeners the
                ' old value.
                Me.entityInformationField = value
                ' The string must match the property name exactly, because bound views look up the
                ' changed property by this text; renaming the property without updating it
                ' silently stops refresh.
                Me.RaisePropertyChanged("EntityInformation")
            End Set
        End Property
        
        Public Property NPIInformation() As PhysiciansInfoNPIInfo
            Get
                Return Me.nPIInformationField
            End Get
            Set
                Me.nPIInformationField = value
                Me.RaisePropertyChanged("NPIInformation")
            End Set
        End Property
        
        Public Property ProviderMailingAddress() As PhysiciansInfoAddressWithPhoneAndFax
            Get
                Return Me.providerMailingAddressField
            End Get
            Set
                Me.providerMailingAddressField = value
                Me.RaisePropertyChanged("ProviderMailingAddress")
            End Set
        End Property
        
        Public Property ProviderPracticeAddress() As PhysiciansInfoAddressWithPhoneAndFax
            Get
                Return Me.providerPracticeAddressField
            End Get
            Set
                Me.providerPracticeAddressField = value
                Me.RaisePropertyChanged("ProviderPracticeAddress")
            End Set
        End Property
        
        ''' <summary>
        ''' Serializes the array as a Taxonomies wrapper element with one Taxonomy child per entry;
        ''' IsNullable false means no xsi:nil element is written for a Nothing entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Taxonomy", IsNullable:=false)>  _
        Public Property Taxonomies() As PhysiciansInfoProviderTaxonomy()
            Get
                Return Me.taxonomiesField
            End Get
            Set
                ' Only replacing the whole array raises the event; changing an element inside the
                ' existing array does not notify anyone.
                Me.taxonomiesField = value
                Me.RaisePropertyChanged("Taxonomies")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared separately in every class here, so each class can be bound on its own without a
        ''' shared base type.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised on every set, even when the new value equals the old one; with no subscribers,
        ''' VB's RaiseEvent does nothing, so setting properties before anyone listens is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoLicense
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private licenseStateField As String
        
        Private licenseNumberField As String
        
        ''' <summary>
        ''' Date is a value type, so an absent element leaves Date.MinValue here; code reading
        ''' DateOfExpiry cannot tell a missing date from that value.
        ''' </summary>
        Private dateOfExpiryField As Date
        
        ''' <summary>
        ''' With no DataType given, XmlSerializer reads and writes this as an xs:dateTime value; a
        ''' date-only value in the XML still parses, with a midnight time.
        ''' </summary>
        Private dateEffectiveField As Date
        
        Public Property LicenseState() As String
            Get
                Return Me.licenseStateField
            End Get
            Set
                ' The state is kept as raw text; no check limits it to any code list.
                Me.licenseStateField = value
                Me.RaisePropertyChanged("LicenseState")
            End Set
        End Property
        
        Public Property LicenseNumber() As String
            Get
                Return Me.licenseNumberField
            End Get
            Set
                ' License numbers are held as strings, so leading zeros and letters survive a
                ' read-and-write round trip.
                Me.licenseNumberField = value
                Me.RaisePropertyChanged("LicenseNumber")
            End Set
        End Property
        
        Public Property DateOfExpiry() As Date
            Get
                Return Me.dateOfExpiryField
            End Get
            Set
                ' Because the property is a non-nullable Date, the serializer always emits a
                ' DateOfExpiry element on output, even when it was never set.
                Me.dateOfExpiryField = value
                Me.RaisePropertyChanged("DateOfExpiry")
            End Set
        End Property
        
        Public Property DateEffective() As Date
            Get
                Return Me.dateEffectiveField
            End Get
            Set
                Me.dateEffectiveField = value
                Me.RaisePropertyChanged("DateEffective")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoSpecialty
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Ids are strings rather than numbers, so a value such as "007" keeps its leading zeros
        ''' and compares as text.
        ''' </summary>
        Private specialtyIdField As String
        
        Private specialtyNameField As String
        
        ''' <summary>
        ''' The group fields sit beside the specialty fields in the same record; nothing here checks
        ''' that a group id fits its specialty.
        ''' </summary>
        Private groupIdField As String
        
        Private groupNameField As String
        
        Public Property SpecialtyId() As String
            Get
                Return Me.specialtyIdField
            End Get
            Set
                Me.specialtyIdField = value
                Me.RaisePropertyChanged("SpecialtyId")
            End Set
        End Property
        
        Public Property SpecialtyName() As String
            Get
                Return Me.specialtyNameField
            End Get
            Set
                Me.specialtyNameField = value
                Me.RaisePropertyChanged("SpecialtyName")
            End Set
        End Property
        
        Public Property GroupId() As String
            Get
                Return Me.groupIdField
            End Get
            Set
                Me.groupIdField = value
                Me.RaisePropertyChanged("GroupId")
            End Set
        End Property
        
        Public Property GroupName() As String
            Get
                Return Me.groupNameField
            End Get
            Set
                Me.groupNameField = value
                Me.RaisePropertyChanged("GroupName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoMedicalSchool
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        ''' <summary>
        ''' Kept as a string: "1998" stays text, so sorting or comparing years needs the caller to
        ''' parse it, and non-numeric text is accepted without error.
        ''' </summary>
        Private yearOfGraduationField As String
        
        ''' <summary>
        ''' Residency, hospital affiliation and group affiliation records carry a BusinessId of the
        ''' same kind, held as text with no format check.
        ''' </summary>
        Private businessIdField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' Same notify pattern as the report class: store first, then raise with the exact
                ' property name.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property YearOfGraduation() As String
            Get
                Return Me.yearOfGraduationField
            End Get
            Set
                Me.yearOfGraduationField = value
                Me.RaisePropertyChanged("YearOfGraduation")
            End Set
        End Property
        
        Public Property BusinessId() As String
            Get
                Return Me.businessIdField
            End Get
            Set
                Me.businessIdField = value
                Me.RaisePropertyChanged("BusinessId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoResidency
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same Name and BusinessId shape as the medical school and affiliation classes, but a
        ''' separate type, so one cannot be assigned where another is expected without copying the
        ''' fields.
        ''' </summary>
        Private nameField As String
        
        Private businessIdField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property BusinessId() As String
            Get
                Return Me.businessIdField
            End Get
            Set
                Me.businessIdField = value
                Me.RaisePropertyChanged("BusinessId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoHospitalAffiliation
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Hospital affiliation records share the residency shape; their XML element names come
        ''' from the parent property that holds them, not from this class.
        ''' </summary>
        Private nameField As String
        
        Private businessIdField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property BusinessId() As String
            Get
                Return Me.businessIdField
            End Get
            Set
                Me.businessIdField = value
                Me.RaisePropertyChanged("BusinessId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The attributes here repeat those on the other classes, so all seven types live in the same
    ''' XML namespace and can be nested in one document.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PhysiciansInfoGroupAffiliation
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the affiliated group's name as text; Nothing when the element is absent.
        ''' </summary>
        Private nameField As String
        
        Private businessIdField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property BusinessId() As String
            Get
                Return Me.businessIdField
            End Get
            Set
                ' Assigned before the event is raised, matching every other setter, so handlers
                ' always observe the stored value.
                Me.businessIdField = value
                Me.RaisePropertyChanged("BusinessId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
